' Business logic behind an edit form for one TABHHSOCI record, keyed by iConto, together with its
' TABHHVISO detail rows and a per-code summary table TABUVA. Init must run first and iConto must
' be set before Apri. Apri loads the data set through the CLD15ANCO object, sets column defaults,
' creates the record if none exists and hooks the DataTable change events. Each column change is
' then sent by reflection to a public method named after the column, which checks codes against
' the database, fills description columns, computes the vs_qlidoc* quantities and rebuilds TABUVA
' through AggiornaTotaleUVE. strPrevCelValue carries a marker from the "before" handler to the
' "after" handler so that an edit which leaves the value unchanged skips the after-logic. Salva
' writes the main table and then the detail rows.
Imports System.Reflection

Public Class CLE15ANCO
  Inherits CLE__BASE

  '*** ATTENZIONE: se il namespace va cambiato, deve essere cambiato anche nel caricamento dei moduli aggiuntivi

  Public oCldAnco As CLD15ANCO
  ''' <summary>
  ''' Key of the record being edited. Apri passes it to GetData, Nuovo writes it to an_conto,
  ''' VignetiOnAddNewRow copies it into vs_conto and Salva passes it to SalvaVitigni, so it must be
  ''' set before Apri. With 0, Apri never creates a new record.
  ''' </summary>
  Public iConto As Integer = 0

  ''' <summary>
  ''' The data-layer name is replaced only while it still holds the base value "BD__BASE", so a name
  ''' already set by a derived class is kept. The CType cast needs MyBase.Init to leave a CLD15ANCO
  ''' in ocldBase; any other type makes the cast throw. The incoming filler arguments are not passed
  ''' on: the base always receives False and empty strings.
  ''' </summary>
  Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, strTabella As String, bFiller1 As Boolean, strFiller1 As String, strFiller2 As String) As Boolean
    If strNomeDal = "BD__BASE" Then
      strNomeDal = "BD15ANCO"
    End If
    MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
    oCldAnco = CType(ocldBase, CLD15ANCO)
    oCldAnco.Init(oApp)
    Return True
  End Function

  ''' <summary>
  ''' The detail rows are saved only after the main table write succeeds. bHasChanges is cleared
  ''' only when both writes succeed, so a failed save leaves the form marked as modified. Exceptions
  ''' are reported through GestErr and turned into False.
  ''' </summary>
  Public Overrides Function Salva(bDelete As Boolean) As Boolean
    Dim bRet As Boolean = False
    Try
      bRet = ocldBase.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella), "", "", "")
      If bRet Then
        bRet = oCldAnco.SalvaVitigni(dsShared, strDittaCorrente, iConto)
        If bRet Then bHasChanges = False
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
      bRet = False
    End Try
    Return bRet
  End Function

  ''' <summary>
  ''' nRow indexes the array of rows that match strFilter, not the whole TABHHVISO table. For
  ''' example, with filter "vs_progr &gt; 2" and nRow 0, the first matching row is reverted. An
  ''' invalid filter or index lands in the empty Catch, and the function then returns its default
  ''' value, False.
  ''' </summary>
  Public Overridable Function RecordRipristina(nRow As Integer, strFilter As String) As Boolean
    Try
      Dim rwDato() As DataRow = dsShared.Tables("TABHHVISO").Select(strFilter)
      rwDato(nRow).RejectChanges()
      Return True
    Catch ex As Exception
    End Try

  End Function

  ''' <summary>
  ''' These read-only properties expose the module values held in the private fields below; nothing
  ''' in this class changes those fields.
  ''' </summary>
  Public ReadOnly Property Moduli As Integer
    Get
      Moduli = Moduli_P
    End Get
  End Property

  Public ReadOnly Property ModuliExt As Integer
    Get
      ModuliExt = ModuliExt_P
    End Get
  End Property

  Public ReadOnly Property ModuliSup As Integer
    Get
      ModuliSup = ModuliSup_P
    End Get
  End Property

  Public ReadOnly Property ModuliSupExt As Integer
    Get
      ModuliSupExt = ModuliSupExt_P
    End Get
  End Property

  Public ReadOnly Property ModuliPtn As Integer
    Get
      ModuliPtn = ModuliPtn_P
    End Get
  End Property

  Public ReadOnly Property ModuliPtnExt As Integer
    Get
      ModuliPtnExt = ModuliPtnExt_P
    End Get
  End Property

  ''' <summary>
  ''' Fixed at construction and read only through the properties above.
  ''' </summary>
  Private Moduli_P As Integer = 548
  Private ModuliExt_P As Integer = 4096
  Private ModuliSup_P As Integer = 0
  Private ModuliSupExt_P As Integer = 0
  Private ModuliPtn_P As Integer = 0
  Private ModuliPtnExt_P As Integer = 0

  '----------------------------------------------------------------------
  Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
    Try
      ' A result of " " means the setting was not found, and only then does the application-wide
      ' flag decide the value.
      strActLog = ocldBase.GetSettingBus("BS15ANCO", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
      If strActLog = " " Then
        If oApp.ScriviActlogD Then strActLog = "-1"
      End If
      strActLogProg = "BS15ANCO"
      strActLogNomOggLog = "tabhhsoci"
      strActLogDesLog = "Anagrafica conferenti"
      ' The default company comes from strDittaCorrente, so it must be set first, as Apri does
      ' before calling this method.
      ds.Tables("tabhhsoci").Columns("codditt").DefaultValue = strDittaCorrente
      ds.Tables("tabhhsoci").Columns("an_conto").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_sesso").DefaultValue = " "
      ds.Tables("tabhhsoci").Columns("an_sottoconto").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_cittanasc").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_provnasc").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_pivaver").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_codselez").DefaultValue = "CONF"
      ds.Tables("tabhhsoci").Columns("an_capsoc").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_quotaanno").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_codiva").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_fattauto").DefaultValue = "F"
      ds.Tables("tabhhsoci").Columns("an_assegno").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_conftot").DefaultValue = "P"
      ds.Tables("tabhhsoci").Columns("an_assegno").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_premi").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_penali").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_assegno").DefaultValue = "S"
      ds.Tables("tabhhsoci").Columns("an_sottoscr").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_maxsottoscr").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_suptot").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_tipoconf").DefaultValue = "P"
      ds.Tables("tabhhsoci").Columns("an_prsez").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_autofat").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_note1").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_note2").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_note3").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_note4").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_note5").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_tipcon").DefaultValue = "A"
      ds.Tables("tabhhsoci").Columns("an_tipsup").DefaultValue = "P"
      ds.Tables("tabhhsoci").Columns("an_perc1").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_perc2").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_suppar").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_supreimpianto").DefaultValue = 0
      ds.Tables("tabhhsoci").Columns("an_cciaa").DefaultValue = ""
      ds.Tables("tabhhsoci").Columns("an_rappresentante").DefaultValue = 0



    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' ColumnChanging handler for TABHHSOCI. The generic cell check runs first, and its failure
  ''' message becomes an NTSException that GestErr reports; in that case no column-specific handler
  ''' runs. The column name is lowercased and appended, so a change to "AN_CODIVA" calls
  ''' BeforeColUpdate_an_codiva. Type.GetMethod(String) finds only public methods and matches case
  ''' exactly, so a new handler must be Public and use a lowercase suffix.
  ''' </summary>
  Public Overrides Sub BeforeColUpdate(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim s As String = ""
    Try
      'Chiamata al trigger per il controllo delle celle del database
      If CheckCellaShort(e, s) = False Then Throw New NTSException(s)
      Dim strMethodName As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
      Dim myMethodInfo As MethodInfo = Me.GetType().GetMethod(strMethodName)
      If Not myMethodInfo Is Nothing Then
        myMethodInfo.Invoke(Me, New Object() {sender, e})
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' ColumnChanging handler for TABHHVISO. When the proposed value equals the current one as a
  ''' string, it stores only the "COLUMN;" marker and does nothing else, and AfterColUpdateVIGNETI
  ''' then consumes that marker. Assigning strPrevCelValue replaces any earlier marker instead of
  ''' appending to it.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim s As String = ""
    Try

      'Chiamata al trigger per il controllo delle celle del database
      If ValoriUguali(e.ProposedValue.ToString, e.Row.Item(e.Column.ColumnName).ToString) Then
        strPrevCelValue = e.Column.ColumnName.ToUpper & ";"
      Else
        ' A row with vs_progr 0 is treated as a fresh grid row and is initialized on its first
        ' edit. The vs_progr column is excluded so that the nested write of vs_progr inside
        ' VignetiOnAddNewRow does not re-enter the initialization.
        If e.Column.ColumnName <> "vs_progr" Then
          If NTSCInt(e.Row.Item("vs_progr")) = 0 Then
            VignetiOnAddNewRow(sender, e)
          End If
        End If

        If CheckCellaShort(e, s) = False Then Throw New NTSException(s)
        Dim strMethodName As String = "BeforeColUpdateVIGNETI_" & e.Column.ColumnName.ToLower
        Dim myMethodInfo As MethodInfo = Me.GetType().GetMethod(strMethodName)
        If Not myMethodInfo Is Nothing Then
          myMethodInfo.Invoke(Me, New Object() {sender, e})
        End If

      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' vs_progr is the highest progressive among non-deleted rows plus one. For example, rows with 1
  ''' and 3 plus a deleted row with 5 give 4; the new row still holds 0, so it does not affect the
  ''' maximum. vs_progr is written first, so the writes that follow re-enter BeforeColUpdateVIGNETI
  ''' with a nonzero vs_progr and do not start another initialization. Each default below is skipped
  ''' for the column being edited, so the user's proposed value is not overwritten.
  ''' </summary>
  Public Overridable Sub VignetiOnAddNewRow(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim r As DataRow = Nothing
    Dim pr As Integer = 0

    Try
      pr = 0
      For Each r In dsShared.Tables("TABHHVISO").Rows
        If r.RowState <> DataRowState.Deleted Then
          If NTSCInt(r.Item("vs_progr")) > pr Then
            pr = NTSCInt(r.Item("vs_progr"))
          End If
        End If
      Next
      e.Row.Item("vs_progr") = pr + 1
      e.Row.Item("codditt") = strDittaCorrente
      ' The detail row is linked to the current record through the company and iConto.
      e.Row.Item("vs_conto") = iConto

      If e.Column.ColumnName <> "vs_comune" Then e.Row.Item("vs_comune") = ""
      If e.Column.ColumnName <> "vs_istat" Then e.Row.Item("vs_istat") = ""
      If e.Column.ColumnName <> "vs_foglio" Then e.Row.Item("vs_foglio") = ""
      If e.Column.ColumnName <> "vs_mappale" Then e.Row.Item("vs_mappale") = ""
      If e.Column.ColumnName <> "vs_suptotale" Then e.Row.Item("vs_suptotale") = 0
      If e.Column.ColumnName <> "vs_supvitata" Then e.Row.Item("vs_supvitata") = 0
      If e.Column.ColumnName <> "vs_proprio" Then e.Row.Item("vs_proprio") = "S"
      If e.Column.ColumnName <> "vs_vigneto" Then e.Row.Item("vs_vigneto") = ""
      If e.Column.ColumnName <> "vs_annoimpianto" Then e.Row.Item("vs_annoimpianto") = 0
      If e.Column.ColumnName <> "vs_codiceuva" Then e.Row.Item("vs_codiceuva") = " "
      If e.Column.ColumnName <> "xx_desuva" Then e.Row.Item("xx_desuva") = ""
      If e.Column.ColumnName <> "vs_matricoladoc" Then e.Row.Item("vs_matricoladoc") = ""
      If e.Column.ColumnName <> "vs_supdoc" Then e.Row.Item("vs_supdoc") = 0
      If e.Column.ColumnName <> "vs_qlidoc" Then e.Row.Item("vs_qlidoc") = 0
      If e.Column.ColumnName <> "vs_codiceuva1" Then e.Row.Item("vs_codiceuva1") = ""
      If e.Column.ColumnName <> "xx_desuva1" Then e.Row.Item("xx_desuva1") = ""
      If e.Column.ColumnName <> "vs_qlidoc1" Then e.Row.Item("vs_qlidoc1") = 0
      If e.Column.ColumnName <> "vs_codiceuva2" Then e.Row.Item("vs_codiceuva2") = ""
      If e.Column.ColumnName <> "xx_desuva2" Then e.Row.Item("xx_desuva2") = ""
      If e.Column.ColumnName <> "vs_qlidoc2" Then e.Row.Item("vs_qlidoc2") = 0
      If e.Column.ColumnName <> "vs_codiceuva3" Then e.Row.Item("vs_codiceuva3") = ""
      If e.Column.ColumnName <> "xx_desuva3" Then e.Row.Item("xx_desuva3") = ""
      If e.Column.ColumnName <> "vs_qlidoc3" Then e.Row.Item("vs_qlidoc3") = 0
      If e.Column.ColumnName <> "vs_codiceuva4" Then e.Row.Item("vs_codiceuva4") = ""
      If e.Column.ColumnName <> "xx_desuva4" Then e.Row.Item("xx_desuva4") = ""
      If e.Column.ColumnName <> "vs_qlidoc4" Then e.Row.Item("vs_qlidoc4") = 0
      If e.Column.ColumnName <> "vs_codiceuva5" Then e.Row.Item("vs_codiceuva5") = ""
      If e.Column.ColumnName <> "xx_desuva5" Then e.Row.Item("xx_desuva5") = ""
      If e.Column.ColumnName <> "vs_qlidoc5" Then e.Row.Item("vs_qlidoc5") = 0
      If e.Column.ColumnName <> "vs_clone" Then e.Row.Item("vs_clone") = ""
      If e.Column.ColumnName <> "vs_pclone" Then e.Row.Item("vs_pclone") = 0
      If e.Column.ColumnName <> "vs_clone2" Then e.Row.Item("vs_clone2") = ""
      If e.Column.ColumnName <> "vs_pclone2" Then e.Row.Item("vs_pclone2") = 0
      If e.Column.ColumnName <> "vs_clone3" Then e.Row.Item("vs_clone3") = ""
      If e.Column.ColumnName <> "vs_pclone3" Then e.Row.Item("vs_pclone3") = 0
      If e.Column.ColumnName <> "vs_clone4" Then e.Row.Item("vs_clone4") = ""
      If e.Column.ColumnName <> "vs_pclone4" Then e.Row.Item("vs_pclone4") = 0
      If e.Column.ColumnName <> "vs_clone5" Then e.Row.Item("vs_clone5") = ""
      If e.Column.ColumnName <> "vs_pclone5" Then e.Row.Item("vs_pclone5") = 0
      If e.Column.ColumnName <> "vs_innesto" Then e.Row.Item("vs_innesto") = ""
      If e.Column.ColumnName <> "vs_tessitura" Then e.Row.Item("vs_tessitura") = "F"
      If e.Column.ColumnName <> "vs_ph" Then e.Row.Item("vs_ph") = "A"
      If e.Column.ColumnName <> "vs_carbonati" Then e.Row.Item("vs_carbonati") = "A"
      If e.Column.ColumnName <> "vs_sesto" Then e.Row.Item("vs_sesto") = ""
      If e.Column.ColumnName <> "vs_ceppi" Then e.Row.Item("vs_ceppi") = 0
      If e.Column.ColumnName <> "vs_allevamento" Then e.Row.Item("vs_allevamento") = ""
      If e.Column.ColumnName <> "vs_esposizione" Then e.Row.Item("vs_esposizione") = "N"
      If e.Column.ColumnName <> "vs_qualita" Then e.Row.Item("vs_qualita") = "O"
      If e.Column.ColumnName <> "vs_produttivo" Then e.Row.Item("vs_produttivo") = "N"

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' The value is uppercased in place. It is checked only when it is non-empty, the current
  ''' currency is "EUR" and xx_tpsogiva is "N". A CheckCfpi failure with selector 3 shows the
  ''' message only when xx_omocodice is "N". The value is never reverted here, so the message is a
  ''' warning and the entry stays.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_codfistitolare1(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim bRifiuta As Boolean = False
    Try
      If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper() Then
        e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      End If
      If e.ProposedValue.ToString() <> "" Then
        If oApp.ValutaCorrente.ToUpper = "EUR" And NTSCStr(e.Row("xx_tpsogiva")) = "N" Then
          If oApp.CheckCfpi(3, e.ProposedValue.ToString()) = False Then
            If NTSCStr(e.Row("xx_omocodice")) = "N" Then
              Dim d As New NTSEventArgs("", oApp.Tr(Me, 128738074901626000, "Codice fiscale non corretto"))
              ThrowRemoteEvent(d)
              bRifiuta = True
            End If
          End If
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Same rules as the first holder's code, applied to the second holder's column.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_codfistitolare2(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim bRifiuta As Boolean = False
    Try
      If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper() Then
        e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      End If
      If e.ProposedValue.ToString() <> "" Then
        If oApp.ValutaCorrente.ToUpper = "EUR" And NTSCStr(e.Row("xx_tpsogiva")) = "N" Then
          If oApp.CheckCfpi(3, e.ProposedValue.ToString()) = False Then
            If NTSCStr(e.Row("xx_omocodice")) = "N" Then
              Dim d As New NTSEventArgs("", oApp.Tr(Me, 128738074901626000, "Codice fiscale non corretto"))
              ThrowRemoteEvent(d)
              bRifiuta = True
            End If
          End If
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Uppercased like the fiscal codes and checked with CheckCfpi selector 2 under the same currency
  ''' and xx_tpsogiva conditions. A failure raises only a message and the value is kept.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_parivatitolare1(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper() Then
        e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      End If
      If e.ProposedValue.ToString() <> "" Then
        If oApp.ValutaCorrente.ToUpper = "EUR" And NTSCStr(e.Row("xx_tpsogiva")) = "N" Then
          If oApp.CheckCfpi(2, e.ProposedValue.ToString()) = False Then
            Dim d As New NTSEventArgs("", oApp.Tr(Me, 128738074930642000, "Partiva IVA non corretta"))
            ThrowRemoteEvent(d)
          End If
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' Same rules as the first holder's VAT number, applied to the second holder's column.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_parivatitolare2(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper() Then
        e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      End If
      If e.ProposedValue.ToString() <> "" Then
        If oApp.ValutaCorrente.ToUpper = "EUR" And NTSCStr(e.Row("xx_tpsogiva")) = "N" Then
          If oApp.CheckCfpi(2, e.ProposedValue.ToString()) = False Then
            Dim d As New NTSEventArgs("", oApp.Tr(Me, 128738074930642000, "Partiva IVA non corretta"))
            ThrowRemoteEvent(d)
          End If
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' The string "0" means no code, so the description is cleared and no lookup runs. An unknown
  ''' code is cancelled by setting ProposedValue back to the current cell value, after the message
  ''' is raised. The Finally block empties the lookup table on every path.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_codiva(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() = "0" Then
        e.Row.Item("xx_codiva") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "TABCIVA", "N", str, dt, "", "", "") Then
        e.Row.Item("xx_codiva") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice IVA inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("an_codiva")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' The check uses the total surface already in the row, so the order of entry matters. On a new
  ''' row both values are 0, and entering a planted surface of 50 before the total is rejected. With
  ''' a total of 100, 120 is reverted and 100 is accepted.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI_vs_supvitata(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If NTSCInt(e.ProposedValue) > NTSCInt(e.Row.Item("vs_suptotale")) Then
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858022, "La superficie vitata non può essere maggiore della superficie totale."))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_supvitata")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' The DOC surface is capped by the planted surface in the same way, so with a planted surface of
  ''' 40, a DOC surface of 45 is reverted to its previous value.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI_vs_supdoc(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If NTSCInt(e.ProposedValue) > NTSCInt(e.Row.Item("vs_supvitata")) Then
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858022, "La superficie DOC non può essere maggiore della superficie vitata."))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_supdoc")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' A code that is blank or not found leaves vs_comune empty. An unknown code is still accepted
  ''' and raises no message, unlike the article codes.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI_vs_istat(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_comune") = ""
        Return
      End If

      If oCldAnco.LeggiComuneIstat(strDittaCorrente, e.ProposedValue.ToString(), str) Then
        e.Row.Item("vs_comune") = str
      Else
        e.Row.Item("vs_comune") = ""
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' The code is uppercased and trimmed before validation, so " ab " is stored and looked up as
  ''' "AB". A blank code clears the description. A code not found in ARTICO is reverted to the
  ''' current cell value after the message.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' The numbered slots 1 to 5 below repeat this logic, each writing its own xx_desuvaN and
  ''' reverting its own vs_codiceuvaN.
  ''' </summary>
  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva1(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva1") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva1") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva1")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva2(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva2") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva2") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva2")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva3(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva3") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva3") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva3")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva4(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva4") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva4") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva4")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub BeforeColUpdateVIGNETI_vs_codiceuva5(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() <> e.ProposedValue.ToString.ToUpper() Then e.ProposedValue = e.ProposedValue.ToString.ToUpper()
      e.ProposedValue = e.ProposedValue.ToString.Trim

      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("xx_desuva5") = ""
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("xx_desuva5") = str
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381603613858000, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("vs_codiceuva5")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub


  ''' <summary>
  ''' In ColumnChanged, ProposedValue holds the value just stored. Quantity = ar_hhresa × vs_supdoc
  ''' / 10000, taken from the first lookup row. For example, 120 × 5000 / 10000 = 60. A failed
  ''' lookup leaves vs_qlidoc unchanged. The totals are rebuilt because TABUVA is grouped on this
  ''' main code.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc") = 0
      Else
        If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
          e.Row.Item("vs_qlidoc") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
        End If
      End If
      AggiornaTotaleUVE()

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' Slots 1 to 5 use the same formula with their own vs_qlidocN. They do not rebuild the totals
  ''' because AggiornaTotaleUVE reads only vs_codiceuva.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva1(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc1") = 0
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("vs_qlidoc1") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva2(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc2") = 0
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("vs_qlidoc2") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva3(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc3") = 0
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("vs_qlidoc3") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva4(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc4") = 0
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("vs_qlidoc4") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  Public Overridable Sub AfterColUpdateVIGNETI_vs_codiceuva5(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString().Trim = "" Then
        e.Row.Item("vs_qlidoc5") = 0
        Return
      End If

      If oCldAnco.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
        e.Row.Item("vs_qlidoc5") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.Row.Item("vs_supdoc"))) / 10000
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' Only rows with vs_produttivo "S" are counted in TABUVA, so switching the flag requires a
  ''' rebuild.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_produttivo(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      AggiornaTotaleUVE()

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' Recomputes every slot's quantity from the new DOC surface, using ProposedValue as the
  ''' multiplier. When the surface is 0 or the main code is blank, only vs_qlidoc is zeroed and
  ''' slots 1 to 5 keep their previous quantities. Each vs_qlidoc* write raises the TABHHVISO change
  ''' events again.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_supdoc(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If NTSCDec(e.ProposedValue) = 0 OrElse NTSCStr(e.Row.Item("vs_codiceuva")).Trim = "" Then
        e.Row.Item("vs_qlidoc") = 0
      Else
        If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
          e.Row.Item("vs_qlidoc") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
        End If

        ' An empty slot is skipped, so its quantity is left as it was.
        If NTSCStr(e.Row.Item("vs_codiceuva1")).Trim <> "" Then
          If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva1")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
            e.Row.Item("vs_qlidoc1") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
          End If
        End If

        If NTSCStr(e.Row.Item("vs_codiceuva2")).Trim <> "" Then
          If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva2")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
            e.Row.Item("vs_qlidoc2") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
          End If
        End If

        If NTSCStr(e.Row.Item("vs_codiceuva3")).Trim <> "" Then
          If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva3")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
            e.Row.Item("vs_qlidoc3") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
          End If
        End If

        If NTSCStr(e.Row.Item("vs_codiceuva4")).Trim <> "" Then
          If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva4")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
            e.Row.Item("vs_qlidoc4") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
          End If
        End If

        If NTSCStr(e.Row.Item("vs_codiceuva5")).Trim <> "" Then
          If oCldAnco.ValCodiceDb(NTSCStr(e.Row.Item("vs_codiceuva5")), strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") Then
            e.Row.Item("vs_qlidoc5") = (NTSCDec(dt.Rows(0).Item("ar_hhresa")) * NTSCDec(e.ProposedValue)) / 10000
          End If
        End If
      End If

      AggiornaTotaleUVE()

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' vs_suptotale is one of the summed columns, so the totals must follow it.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_suptotale(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      AggiornaTotaleUVE()

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' A nonzero DOC surface is set equal to the new planted surface. For example, DOC 30 with the
  ''' planted surface changed from 40 to 50 becomes 50, while a DOC of 0 stays 0. The assignment
  ''' goes through the vs_supdoc handlers, which pass the check because the values are equal and
  ''' then recompute the quantities.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI_vs_supvitata(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try

      If NTSCInt(e.Row.Item("vs_supdoc")) <> 0 Then
        e.Row.Item("vs_supdoc") = e.ProposedValue
      End If
      AggiornaTotaleUVE()

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Rebuilds the TABUVA sums from scratch. Existing rows are zeroed rather than removed, so a code
  ''' no longer used keeps a row with 0 totals. Each non-deleted row with vs_produttivo "S" and a
  ''' non-blank code adds its surfaces to the TABUVA row whose tb_coduva matches exactly. For
  ''' example, two productive rows with code "A" and total surfaces 100 and 50 give tb_suptotale
  ''' 150.
  ''' </summary>
  Public Overridable Sub AggiornaTotaleUVE()
    Dim Trovata As Boolean
    Dim drUVA As DataRow
    Dim drVIG As DataRow
    Try
      Trovata = False

      For Each drUVA In dsShared.Tables("TABUVA").Rows
        drUVA.Item("tb_suptotale") = 0
        drUVA.Item("tb_supvitata") = 0
        drUVA.Item("tb_supdoc") = 0
      Next

      For Each drVIG In dsShared.Tables("TABHHVISO").Rows
        If drVIG.RowState <> DataRowState.Deleted Then
          If NTSCStr(drVIG("vs_produttivo")) = "S" Then
            Trovata = False
            ' A string comparison against "" that holds for any non-blank code.
            If NTSCStr(drVIG("vs_codiceuva")).Trim() > "" Then
              For Each drUVA In dsShared.Tables("TABUVA").Rows
                If NTSCStr(drVIG("vs_codiceuva")) = NTSCStr(drUVA("tb_coduva")) Then
                  Trovata = True
                  drUVA("tb_suptotale") = NTSCInt(drUVA("tb_suptotale")) + NTSCInt(drVIG("vs_suptotale"))
                  drUVA("tb_supvitata") = NTSCInt(drUVA("tb_supvitata")) + NTSCInt(drVIG("vs_supvitata"))
                  drUVA("tb_supdoc") = NTSCInt(drUVA("tb_supdoc")) + NTSCInt(drVIG("vs_supdoc"))
                End If
              Next

              ' The first productive row with a code not yet in TABUVA creates the summary row,
              ' taking its description from xx_desuva. Later rows with that code are added to it
              ' by the loop above.
              If Not Trovata Then
                Dim drNew As DataRow = dsShared.Tables("TABUVA").NewRow()
                drNew("tb_coduva") = drVIG("vs_codiceuva")
                drNew("xx_descrizione") = drVIG("xx_desuva")
                drNew("tb_suptotale") = NTSCInt(drVIG("vs_suptotale"))
                drNew("tb_supvitata") = NTSCInt(drVIG("vs_supvitata"))
                drNew("tb_supdoc") = NTSCInt(drVIG("vs_supdoc"))
                dsShared.Tables("TABUVA").Rows.Add(drNew)
              End If
            End If
          End If
        End If
      Next


    Catch ex As Exception
      GestErr(ex, Me, "")

    End Try
  End Sub

  ''' <summary>
  ''' 0 means no representative and clears the description. The account is looked up in ANAGRA
  ''' through ocldBase. An account whose an_tipo is "S" is reverted with a message. Any other
  ''' account produces a four-line description: two name lines, the address, then postcode, city and
  ''' province.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_an_rappresentante(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Dim str As String = ""
    Dim dt As New DataTable

    Try
      If e.ProposedValue.ToString() = "0" Then
        e.Row.Item("xx_rappresentante") = ""
        Return
      End If

      If ocldBase.ValCodiceDb(e.ProposedValue.ToString(), strDittaCorrente, "ANAGRA", "N", str, dt, "", "", "") Then
        If dt.Rows(0).Item("an_tipo").ToString = "S" Then
          e.ProposedValue = e.Row.Item("an_rappresentante")
          Dim d As New NTSEventArgs("", oApp.Tr(Me, 128381614304678000, "Il rappresentante deve far parte dei Clienti o dei Fornitori."))
          ThrowRemoteEvent(d)
        Else
          str = NTSCStr(dt.Rows(0).Item("an_descr1")) & vbNewLine
          str &= NTSCStr(dt.Rows(0).Item("an_descr2")) & vbNewLine
          str &= NTSCStr(dt.Rows(0).Item("an_indir")) & vbNewLine
          str &= NTSCStr(dt.Rows(0).Item("an_cap")) & " " & NTSCStr(dt.Rows(0).Item("an_citta")) & " " & NTSCStr(dt.Rows(0).Item("an_prov"))

          e.Row.Item("xx_rappresentante") = str
        End If
      Else
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381612052050000, "Codice conto rappresentante inesistente"))
        ThrowRemoteEvent(dT1)
        e.ProposedValue = e.Row.Item("an_rappresentante")
        Return
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      dt.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' ColumnChanged handler for TABHHSOCI. If strPrevCelValue contains this column's marker, the
  ''' marker is cut out, and nothing else happens. For example, "AN_CODIVA;" becomes "" for column
  ''' an_codiva. Otherwise the form is marked as changed, a "GRIAGG" event carrying "table§column"
  ''' is raised, the edit is ended, and the method named "AfterColUpdate_" plus the lowercase column
  ''' is invoked if a public method of that name exists.
  ''' </summary>
  Public Overrides Sub AfterColUpdate(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
        strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
      Else
        bHasChanges = True
        'Chiamata al trigger per il controllo delle celle del database
        Dim d As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
        ThrowRemoteEvent(d)
        e.Row.EndEdit()
        e.Row.EndEdit()

        Dim strMethodName As String = "AfterColUpdate_" & e.Column.ColumnName.ToLower
        Dim myMethodInfo As MethodInfo = Me.GetType().GetMethod(strMethodName)
        If Not myMethodInfo Is Nothing Then
          myMethodInfo.Invoke(Me, New Object() {sender, e})
        End If
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Same flow for TABHHVISO. Here the marker is set by BeforeColUpdateVIGNETI when the value did
  ''' not change, so an edit that changes nothing neither sets bHasChanges nor triggers any
  ''' recomputation.
  ''' </summary>
  Public Overridable Sub AfterColUpdateVIGNETI(sender As Object, e As System.Data.DataColumnChangeEventArgs)
    Try
      If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
        strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
      Else
        bHasChanges = True
        'Chiamata al trigger per il controllo delle celle del database
        Dim d As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
        ThrowRemoteEvent(d)
        e.Row.EndEdit()
        e.Row.EndEdit()

        Dim strMethodName As String = "AfterColUpdateVIGNETI_" & e.Column.ColumnName.ToLower
        Dim myMethodInfo As MethodInfo = Me.GetType().GetMethod(strMethodName)
        If Not myMethodInfo Is Nothing Then
          myMethodInfo.Invoke(Me, New Object() {sender, e})
        End If
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Hook for pre-save checks in derived classes; this class always allows the save.
  ''' </summary>
  Public Overrides Function TestPreSalva() As Boolean    'Controlli prima di salvare, eseguibili da derivate
    Try
      Return True
    Catch ex As Exception
      GestErr(ex, Me, "")
      Return False
    End Try
  End Function

  ''' <summary>
  ''' The company is stored first because SetDefaultValue uses it. Defaults are set before Nuovo so
  ''' the new row receives them. A record is created only when none was loaded and iConto is
  ''' positive. The event handlers are attached after Nuovo, so writing an_conto there triggers none
  ''' of them. bHasChanges is reset at the end, so a freshly created record starts out unmodified.
  ''' Any exception makes the function return its default value, False.
  ''' </summary>
  Public Overrides Function Apri(strDitta As String, ByRef ds As DataSet) As Boolean
    Dim bRitorno As Boolean = False
    Try
      strDittaCorrente = strDitta
      bRitorno = oCldAnco.GetData(strDittaCorrente, iConto, ds)
      If Not bRitorno Then
        Return False
      End If
      SetDefaultValue(ds)

      dsShared = ds
      If dsShared.Tables(strNomeTabella).Rows.Count = 0 And iConto > 0 Then
        Nuovo()
        ds = dsShared
      End If
      AddHandler dsShared.Tables("TABHHSOCI").ColumnChanging, AddressOf BeforeColUpdate
      AddHandler dsShared.Tables("TABHHSOCI").ColumnChanged, AddressOf AfterColUpdate

      AddHandler dsShared.Tables("TABHHVISO").ColumnChanging, AddressOf BeforeColUpdateVIGNETI
      AddHandler dsShared.Tables("TABHHVISO").ColumnChanged, AddressOf AfterColUpdateVIGNETI
      AddHandler dsShared.Tables("TABHHVISO").RowDeleted, AddressOf AfterRowDeletedVIGNETI


      bHasChanges = False
      Return True
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Function

  ''' <summary>
  ''' Rows(0) is the row just added only when the table was empty, which is the case in which Apri
  ''' calls this method.
  ''' </summary>
  Public Overrides Sub Nuovo()
    Try
      dsShared.Tables(strNomeTabella).Rows.Add(dsShared.Tables(strNomeTabella).NewRow)
      dsShared.Tables(strNomeTabella).Rows(0).Item("an_conto") = iConto
      bHasChanges = True
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' 0 and 999999999 return an empty description without a lookup. An unknown code raises a message
  ''' and sets the caller's variable to 0 through ByRef. The return value is the description that
  ''' ValCodiceDb places in str.
  ''' </summary>
  Public Overridable Function ValConferente(ByRef Conf As Integer) As String
    Dim str As String = ""
    Dim dt As DataTable = Nothing
    Try
      If Conf = 0 Or Conf = 999999999 Then Return ""

      If ocldBase.ValCodiceDb(Conf.ToString(), strDittaCorrente, "ANAGRA", "N", str, dt, "", "", "") = False Then
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381612052050121, "Codice conferente inesistente"))
        ThrowRemoteEvent(dT1)
        Conf = 0
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
    Return str
  End Function

  ''' <summary>
  ''' A blank code returns "" without a lookup. An unknown code raises a message, but unlike
  ''' ValConferente nothing is reset; the method returns whatever ValCodiceDb left in str.
  ''' </summary>
  Public Function ValCoduva(uva As String) As String
    Dim str As String = ""
    Dim dt As DataTable = Nothing
    Try
      If uva.Trim = "" Then Return ""

      If ocldBase.ValCodiceDb(uva, strDittaCorrente, "ARTICO", "S", str, dt, "", "", "") = False Then
        Dim dT1 As New NTSEventArgs("", oApp.Tr(Me, 128381612052050111, "Codice articolo inesistente"))
        ThrowRemoteEvent(dT1)
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
    Return str
  End Function


  ''' <summary>
  ''' RowDeleted handler for TABHHVISO. AggiornaTotaleUVE skips rows in the Deleted state, so
  ''' calling it here drops the removed row's surfaces from the totals.
  ''' </summary>
  Private Sub AfterRowDeletedVIGNETI(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
    ' gestione della riga eliminata: ha notificato che la riga è stata eliminata
    ' (quindi ha già chiamato il metodo righe.Remove(e.Row) ).

    If e.Action = DataRowAction.Delete Then
      bHasChanges = True
      AggiornaTotaleUVE()
    End If
  End Sub

  ''' <summary>
  ''' Delegates to the data layer for the current company; any error is reported through GestErr.
  ''' </summary>
  Public Overridable Sub RicalcoloRese()
    Try
      oCldAnco.RicalcoloRese(strDittaCorrente)
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


End Class
