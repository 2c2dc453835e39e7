' Manages rows of the tabhhas table, where each row pairs a year and an article code with either
' an agent or a customer account, plus quantities and a control flag. Init wires the class to its
' own data layer; SetDefaultValue gives new rows a -1 year that marks them as unfilled.
' BeforeColUpdate validates each edited cell, fills an unfilled row from the public Anno, Codart,
' Agente and Conto fields, and then calls any public per-column handler by name. TestPreSalva
' checks the added and changed rows before saving, and two pass-through methods run batch
' operations in the data layer for the current company.
Imports System.Reflection
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Public Class CLE15HHAS
   Inherits CLE__BASE

   ''' <summary>
   ''' Holds the same object as ocldBase, typed as CLD15HHAS and set in Init; every code lookup and
   ''' batch operation goes through it.
   ''' </summary>
   Public oCldHhas As CLD15HHAS
   ''' <summary>
   ''' OnAddNewRow copies these four fields into a new row; Anno is always written, while a blank
   ''' Codart or a zero Agente or Conto is skipped.
   ''' </summary>
   Public Anno As Integer = 0
   Public Codart As String = ""
   Public Agente As Short = 0
   Public Conto As Integer = 0

   ''' <summary>
   ''' The Moduli values are fixed by these initializers, and nothing in this class changes them.
   ''' </summary>
   Private Moduli_P As Integer = 548
   Public ReadOnly Property Moduli() As Integer
      Get
         Return Moduli_P
      End Get
   End Property
   Private ModuliExt_P As Integer = 4096
   Public ReadOnly Property ModuliExt() As Integer
      Get
         Return ModuliExt_P
      End Get
   End Property
   Private ModuliSup_P As Integer = 0
   Public ReadOnly Property ModuliSup() As Integer
      Get
         Return ModuliSup_P
      End Get
   End Property
   Private ModuliSupExt_P As Integer = 0
   Public ReadOnly Property ModuliSupExt() As Integer
      Get
         Return ModuliSupExt_P
      End Get
   End Property
   Private ModuliPtn_P As Integer = 0
   Public ReadOnly Property ModuliPtn() As Integer
      Get
         Return ModuliPtn_P
      End Get
   End Property
   Private ModuliPtnExt_P As Integer = 0
   Public ReadOnly Property ModuliPtnExt() As Integer
      Get
         Return ModuliPtnExt_P
      End Get
   End Property

   Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean

      ' Only the default data-layer name is replaced, so any other name already set is kept; the
      ' name is set before MyBase.Init runs.
      If strNomeDal = "BD__BASE" Then
         strNomeDal = "BD15HHAS"
      End If

      ' The filler arguments are always passed as False and empty strings, whatever the caller
      ' supplied.
      MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")

      ' This implicit conversion fails at run time if the base data object is not a CLD15HHAS.
      oCldHhas = ocldBase
      oCldHhas.Init(oApp)

      Return True
   End Function


   Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
      Try
         ' A missing setting comes back as " ", and only then does the application-wide
         ' ScriviActlogD flag switch logging on with "-1".
         strActLog = oCldHhas.GetSettingBus("BS15HHAS", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
         If strActLog = " " Then
            If oApp.ScriviActlogD Then
               strActLog = "-1"
            End If
         End If
         strActLogProg = "BS15HHAS"
         strActLogNomOggLog = "tabhhas"
         strActLogDesLog = oApp.Tr(Me, 128058229647864100, "dati relativi all'assegnato agenti")

         ' The -1 year is the marker that BeforeColUpdate checks to decide whether a row still
         ' needs its key fields filled.
         ds.Tables("tabhhas").Columns("tb_anno").DefaultValue = -1
         ds.Tables("tabhhas").Columns("tb_qtaasse").DefaultValue = 0
         ds.Tables("tabhhas").Columns("tb_qtaord").DefaultValue = 0
         ds.Tables("tabhhas").Columns("tb_controllo").DefaultValue = "N"
         ds.Tables("tabhhas").Columns("tb_codhhcage").DefaultValue = 0
         ds.Tables("tabhhas").Columns("tb_codconto").DefaultValue = 0
         ds.Tables("tabhhas").Columns("codditt").DefaultValue = strDittaCorrente

      Catch ex As Exception
         GestErr(ex, Me)
      End Try
   End Sub


   Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
      Dim strErr As String = ""
      Try
         ' A failed check throws, and the Catch below reports it, so the per-column handler is not
         ' reached.
         If CheckCellaShort(e, strErr) = False Then
            Throw New NTSException(strErr)
         End If
         'Gestione Aggiunta Riga
         If e.Column.ColumnName <> "tb_anno" Then
            If NTSCInt(e.Row("tb_anno")) = -1 Then
               OnAddNewRow(sender, e)
            End If
         End If

         ' The column name is lowercased, so an edit to tb_codhhar resolves to
         ' BeforeColUpdate_tb_codhhar. GetMethod finds only public methods and matches names with
         ' case, and derived classes can add handlers the same way. The handler's Boolean result
         ' is ignored, and any exception it throws reaches GestErr wrapped by reflection.
         Dim NomeFunz As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
         Dim miometodo As MethodInfo = Me.GetType.GetMethod(NomeFunz)
         If Not miometodo Is Nothing Then
            miometodo.Invoke(Me, New Object() {sender, e})
         End If


      Catch ex As Exception
         GestErr(ex, Me)
      End Try
   End Sub


   Public Overridable Sub OnAddNewRow(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
      Try

         ' Anno overwrites the -1 marker even when it is 0.
         e.Row("tb_anno") = Anno
         If Not String.IsNullOrWhiteSpace(Codart) Then
            e.Row("tb_codhhar") = Codart
         End If
         If Agente <> 0 Then
            e.Row("tb_codhhcage") = Agente
         End If
         If Conto <> 0 Then
            e.Row("tb_codconto") = Conto
         End If

      Catch ex As Exception
         GestErr(ex, Me)
      End Try
   End Sub

   Public Overridable Function BeforeColUpdate_tb_codhhar(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
      Dim bRit As Boolean = True
      Dim args As NTSEventArgs
      Try
         Dim StrDesc As String = ""
         ' A blank code skips the lookup, so tb_deshhar is cleared to an empty string.
         If e.ProposedValue.ToString.Trim <> "" Then
            If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
               e.ProposedValue = e.ProposedValue.ToString.ToUpper
            End If
            ' The uppercased code is looked up in ARTICO for the current company, and when found,
            ' StrDesc receives the article description.
            bRit = oCldHhas.ValCodiceDb(e.ProposedValue.ToString, _
                                         strDittaCorrente, _
                                         "ARTICO", _
                                         "S", _
                                         StrDesc, Nothing)
            If bRit = False Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127792254860934700, "Codice articolo |" & e.ProposedValue.ToString & "| non corretto"))
               ThrowRemoteEvent(args)
               ' Setting the proposed value back to the row's current value cancels the edit
               ' without throwing, and the old description is kept.
               e.ProposedValue = e.Row(e.Column.ColumnName)
               StrDesc = NTSCStr(e.Row("tb_deshhar"))
               bRit = False
            End If

         End If
         e.Row("tb_deshhar") = StrDesc

      Catch ex As Exception
         GestErr(ex, Me)
         bRit = False
      End Try
      Return bRit
   End Function

   ''' <summary>
   ''' Only a positive agent code is looked up in TABCAGE; zero or a negative value leaves StrDesc
   ''' empty and clears the description.
   ''' </summary>
   Public Overridable Function BeforeColUpdate_tb_codhhcage(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
      Dim bRit As Boolean = True
      Dim args As NTSEventArgs
      Try
         Dim StrDesc As String = ""
         If NTSCShort(e.ProposedValue) > 0 Then
            bRit = oCldHhas.ValCodiceDb(e.ProposedValue.ToString, _
                                        strDittaCorrente, _
                                        "TABCAGE", _
                                        "N", _
                                        StrDesc, Nothing)
            If bRit = False Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127792254834134700, "Codice agente |" & e.ProposedValue.ToString & "| non corretto"))
               ThrowRemoteEvent(args)
               e.ProposedValue = e.Row(e.Column.ColumnName)
               StrDesc = NTSCStr(e.Row("tb_deshhcage"))
               bRit = False
            End If
         End If

         e.Row("tb_deshhcage") = StrDesc
      Catch ex As Exception
         GestErr(ex, Me)
         bRit = False
      End Try
      Return bRit
   End Function

   ''' <summary>
   ''' Works like the agent handler, but checks positive account codes against ANAGRA and fills
   ''' tb_desconto.
   ''' </summary>
   Public Overridable Function BeforeColUpdate_tb_codconto(sender As Object, e As DataColumnChangeEventArgs) As Boolean
      Dim bRit As Boolean = True
      Dim StrDesc As String = ""
      Dim args As NTSEventArgs
      Try
         If NTSCInt(e.ProposedValue) > 0 Then

            bRit = oCldHhas.ValCodiceDb(e.ProposedValue.ToString,
                                        strDittaCorrente,
                                        "ANAGRA",
                                        "N",
                                        StrDesc, Nothing)
            If bRit = False Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127792254834134975, "Codice cliente |" & e.ProposedValue.ToString & "| non corretto"))
               ThrowRemoteEvent(args)
               e.ProposedValue = e.Row(e.Column.ColumnName)
               StrDesc = NTSCStr(e.Row("tb_desconto"))
               bRit = False
            End If
         End If

         e.Row("tb_desconto") = StrDesc
      Catch ex As Exception
         GestErr(ex, Me)
         bRit = False
      End Try
      Return bRit
   End Function

   ''' <summary>
   ''' Uses the same name-based dispatch with an AfterColUpdate_ prefix; this class declares no such
   ''' methods, so nothing runs here unless a derived class adds them.
   ''' </summary>
   Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
      Try
         Dim NomeFunz As String = "AfterColUpdate_" & e.Column.ColumnName.ToLower
         Dim miometodo As MethodInfo = Me.GetType.GetMethod(NomeFunz)
         If Not miometodo Is Nothing Then
            miometodo.Invoke(Me, New Object() {sender, e})
         End If
      Catch ex As Exception
         GestErr(ex, Me)
      End Try
   End Sub

   ''' <summary>
   ''' Stops at the first failing row, so the user sees one message, and returns False; a True
   ''' result means every added or modified row passed.
   ''' </summary>
   Public Overrides Function TestPreSalva() As Boolean
      Dim dtrRighe As DataRow()
      Dim nCount As Integer = 0
      Dim bRit As Boolean = True
      Dim args As NTSEventArgs

      Try
         'Controllo sequenziale
         dtrRighe = dsShared.Tables("tabhhas").Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)

         ' Each row needs a non-blank article and exactly one of agent or account: agent 5 with
         ' account 0 passes, while both zero or both non-zero fail.
         For nCount = 0 To dtrRighe.Length - 1
            If dtrRighe(nCount)("tb_codhhar").ToString.Trim = "" Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127791222087187581, "Inserire un codice articolo valido."))
               ThrowRemoteEvent(args)
               bRit = False
               Exit For
            End If
            If NTSCInt(dtrRighe(nCount)("tb_codhhcage")) = 0 AndAlso
               NTSCInt(dtrRighe(nCount)("tb_codconto")) = 0 Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127791222087187582, "Inserire un codice agente/cliente valido."))
               ThrowRemoteEvent(args)
               bRit = False
               Exit For
            ElseIf NTSCInt(dtrRighe(nCount)("tb_codhhcage")) <> 0 AndAlso
               NTSCInt(dtrRighe(nCount)("tb_codconto")) <> 0 Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127791222087187582, "Inserire l'agente o il cliente. Non è possibile indicarli entrambi."))
               ThrowRemoteEvent(args)
               bRit = False
               Exit For
            End If
            ' An empty agent description is written back into the row as a single space before the
            ' duplicate check runs.
            If String.IsNullOrEmpty(NTSCStr(dtrRighe(nCount)("tb_deshhcage"))) Then dtrRighe(nCount)("tb_deshhcage") = " "

            ' The data layer decides whether a row with the same key already exists for the
            ' current company.
            If oCldHhas.CheckRecordEsistente(strDittaCorrente, dtrRighe(nCount)) Then
               args = New NTSEventArgs("", oApp.Tr(Me, 127791222087187583, "Record già presente con queste caratteristiche"))
               ThrowRemoteEvent(args)
               bRit = False
               Exit For
            End If

         Next
      Catch ex As Exception
         GestErr(ex, Me)
         bRit = False
      End Try
      Return bRit
   End Function

   ''' <summary>
   ''' Passes the current company to the data layer; any exception is reported and turned into
   ''' False.
   ''' </summary>
   Public Overridable Function CaricaAgentiMancanti(ByVal nAnno As Integer, sCodart As String, sControllo As String) As Boolean
      Dim bRet As Boolean = False
      Try
         bRet = oCldHhas.CaricaAgentiMancanti(strDittaCorrente, nAnno, sCodart, sControllo)
      Catch ex As Exception
         GestErr(ex, Me)
         bRet = False
      End Try
      Return bRet
   End Function

   ''' <summary>
   ''' Like CaricaAgentiMancanti, this delegates to the data layer for the current company and
   ''' returns False after reporting any exception.
   ''' </summary>
   Public Overridable Function RicalcoloPrenotato(ByVal nAnno As Integer) As Boolean
      Dim bRet As Boolean = False
      Try
         bRet = oCldHhas.RicalcoloPrenotato(strDittaCorrente, nAnno)
      Catch ex As Exception
         GestErr(ex, Me)
         bRet = False
      End Try
      Return bRet
   End Function

End Class
