' Collects filter criteria for a grape-delivery summary report and prints it through a report
' engine. Init must run first: it loads the CLE15STKG entity through NTSIstanziaDll and routes its
' RemoteEvent to the form, and every lookup and print step depends on that entity. The Load
' handler fills the controls and defaults, reads the company's current year, and stores in
' oCle.lIITT an instance id for the TTHHKGGR work table. Each Validating handler passes a typed
' code to the entity and shows the description it returns. Stampa fills TTHHKGGR for that instance
' id, runs the chosen report filtered by the id, and then clears the id's rows again.
Imports SytaVan.CLN__STD

Partial Public Class FRM15STKG
  Inherits FRM__CHIL

  ''' <summary>
  ''' The six Moduli* values are assigned only in these initializers and exposed through read-only
  ''' properties, so within this class they stay fixed for the form's lifetime.
  ''' </summary>
  Private Moduli_P As Integer = 512
  Public ReadOnly Property Moduli() As Integer
    Get
      Moduli = Moduli_P
    End Get
  End Property
  Private ModuliExt_P As Integer = 0
  Public ReadOnly Property ModuliExt() As Integer
    Get
      ModuliExt = ModuliExt_P
    End Get
  End Property
  Private ModuliSup_P As Integer = 0
  Public ReadOnly Property ModuliSup() As Integer
    Get
      ModuliSup = ModuliSup_P
    End Get
  End Property
  Private ModuliSupExt_P As Integer = 0
  Public ReadOnly Property ModuliSupExt() As Integer
    Get
      ModuliSupExt = ModuliSupExt_P
    End Get
  End Property
  Private ModuliPtn_P As Integer = 0
  Public ReadOnly Property ModuliPtn() As Integer
    Get
      ModuliPtn = ModuliPtn_P
    End Get
  End Property
  Private ModuliPtnExt_P As Integer = 0
  Public ReadOnly Property ModuliPtnExt() As Integer
    Get
      ModuliPtnExt = ModuliPtnExt_P
    End Get
  End Property

  ''' <summary>
  ''' Stays Nothing until Init succeeds, which is why every Validating handler exits early when it
  ''' is missing.
  ''' </summary>
  Public oCle As CLE15STKG
  Public oCallParams As CLE__CLDP
  ''' <summary>
  ''' Disposed on close only if something has assigned it; nothing in this class does.
  ''' </summary>
  Public dsTabe As DataSet
  Public dcTabe As New BindingSource()

  ''' <summary>
  ''' Returns False if the entity object cannot be created (an error box shows cMess) or if the
  ''' entity's own Init fails. An empty Ditta means the application's current company is used.
  ''' </summary>
  Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
    Dim cMess As String = ""
    Dim ovarEntity As Object = Nothing

    oMenu = Menu
    oApp = oMenu.App
    oCallParams = Param

    If Ditta <> "" Then
      DittaCorrente = Ditta
    Else
      DittaCorrente = oApp.Ditta
    End If

    GctlTipoDoc = ""

    InitializeComponent()

    ' Taken after InitializeComponent, so the form cannot be resized below its designed size.
    MinimumSize = Size

    If NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15STKG", "BE15STKG", ovarEntity, cMess, False) = False Then
      Init = False
      oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375121, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & cMess & "|"))
      Exit Function
    End If

    ' The handler is attached before oCle.Init, so events the entity raises while it initialises
    ' already reach GestisciEventiEntity.
    oCle = CType(ovarEntity, CLE15STKG)

    'INIZIO gestione delle chiamate
    AddHandler oCle.RemoteEvent, New NTSEventHandler(AddressOf GestisciEventiEntity)
    'FINE gestione delle chiamate

    If oCle.Init(oApp, oScript, oMenu.oCleComm, "TABSCON") = False Then
      Init = False
      Exit Function
    End If

    Init = True
  End Function
  Public Overridable Sub InitControls()
    Try
      ' Glyph loading has its own empty Catch, so a missing image file does not stop the rest of
      ' the control setup.
      Try
        tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
        tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
        tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
        tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
        tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
      Catch ex As Exception
      End Try

      tlbMain.NTSSetToolTip()
      ' The combo boxes are bound to in-memory tables with "cod" as ValueMember. Stampa passes
      ' those single-character codes to the entity and tests them, for example grade "C" against
      ' print type "1".
      Dim dtaQualita As New DataTable
      dtaQualita.Columns.Add("cod", GetType(String))
      dtaQualita.Columns.Add("val", GetType(String))
      dtaQualita.Rows.Add(New Object() {"T", "Tutte"})
      dtaQualita.Rows.Add(New Object() {"O", "Ottima"})
      dtaQualita.Rows.Add(New Object() {"B", "Buona"})
      dtaQualita.Rows.Add(New Object() {"M", "Mediocre"})
      dtaQualita.Rows.Add(New Object() {"S", "Scarsa"})
      dtaQualita.Rows.Add(New Object() {"P", "Pessima"})
      dtaQualita.Rows.Add(New Object() {"E", "Selezione"})
      Dim dtaTipostampa As New DataTable
      dtaTipostampa.Columns.Add("cod", GetType(String))
      dtaTipostampa.Columns.Add("val", GetType(String))
      dtaTipostampa.Rows.Add(New Object() {"1", "Uva"})
      dtaTipostampa.Rows.Add(New Object() {"2", "Socio/Uva"})
      dtaTipostampa.Rows.Add(New Object() {"3", "Resa"})
      Dim dtaGrado As New DataTable
      dtaGrado.Columns.Add("cod", GetType(String))
      dtaGrado.Columns.Add("val", GetType(String))
      dtaGrado.Rows.Add(New Object() {"N", "Non considerare"})
      dtaGrado.Rows.Add(New Object() {"S", "Per articolo"})
      dtaGrado.Rows.Add(New Object() {"C", "Per conferente"})

      edCentro.NTSSetParam(oMenu, "Codice centro di raccolta", "0", 4, 0, 9999)
      edAnno.NTSSetParam(oMenu, "Anno contabile", "0", 4, 0, 9999)
      edProgriga.NTSSetParam(oMenu, "Progressivo riga", "0", 6, 0, 999999)
      edDaSocio.NTSSetParamTabe(oMenu, "Codice conferente", 5)
      edASocio.NTSSetParamTabe(oMenu, "Codice conferente", 5)
      edDaUva.NTSSetParamTabe(oMenu, "Codice Uva", 1, True)
      edAUva.NTSSetParamTabe(oMenu, "Codice Uva", 1, True)
      edDaGrado.NTSSetParam(oMenu, "Da grado uva", oApp.FormatSconti, 6, 0, 999)
      edAGrado.NTSSetParam(oMenu, "A grado uva", oApp.FormatSconti, 6, 0, 999)
      edDataInizio.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314009, "Data inizio"), True)
      edDataFine.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314010, "Data fine"), True)

      cbQualitaUva.DataSource = dtaQualita
      cbQualitaUva.ValueMember = "cod"
      cbQualitaUva.DisplayMember = "val"

      cbTipoStampa.DataSource = dtaTipostampa
      cbTipoStampa.ValueMember = "cod"
      cbTipoStampa.DisplayMember = "val"

      cbGradoMedio.NTSSetParam(oApp.Tr(Me, 129055175458314011, "Considera grado medio"))

      cbGradoMedio.DataSource = dtaGrado
      cbGradoMedio.ValueMember = "cod"
      cbGradoMedio.DisplayMember = "val"

      edCentro.NTSSetParamZoom("ZOOMTABHHRA")

      ' The initial selections are print type "2" (Socio/Uva), quality "T" (Tutte) and grade mode
      ' "N" (Non considerare).
      cbTipoStampa.SelectedIndex = 1
      cbQualitaUva.SelectedIndex = 0
      cbGradoMedio.SelectedIndex = 0

      ' Runs after all built-in setup, so a script can change any of the settings made above.
      NTSScriptExec("InitControls", Me)
    Catch ex As Exception : GestErr(ex, Me)
    End Try
  End Sub

  ''' <summary>
  ''' InitControls must run before the defaults are written. The defaults give the widest filter:
  ''' members 0 to 999999999, grape codes "" to a run of "z" of length CodartMaxLen, grade 0 to 999,
  ''' and dates from today to 31/12/2099.
  ''' </summary>
  Public Overridable Sub FRM15STKG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Try
      InitControls()
      GctlSetRoules()
      edProgriga.Text = "1"
      edCentro.Text = "0"
      xxCentro.Text = ""
      edDaSocio.Text = "0"
      xxDaSocio.Text = ""
      edASocio.Text = "999999999"
      xxASocio.Text = ""
      edDaUva.Text = ""
      xxDaUva.Text = ""
      edAUva.Text = "z".PadRight(CodartMaxLen, "z"c)
      xxAUva.Text = ""
      edDaGrado.Text = "0"
      edAGrado.Text = "999"
      edDataInizio.Text = Today.ToShortDateString()
      edDataFine.Text = "31/12/2099"

      Dim dtaAzienda As New DataTable
      oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", dtaAzienda)
      ' Reads the first row of the company record returned for TABANAZ and takes its tb_escomp
      ' value as the default year.
      edAnno.Text = NTSCInt(dtaAzienda.Rows(0)("tb_escomp")).ToString()

      ' Each printout writes its rows to TTHHKGGR under this id, which keeps this form's rows
      ' apart from other rows in the table.
      oCle.lIITT = oMenu.GetTblInstId("TTHHKGGR")

    Catch ex As Exception : GestErr(ex, Me)
    End Try
  End Sub

  Public Overridable Sub FRM15STKG_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
    Catch ex As Exception : GestErr(ex, Me)
    End Try
  End Sub

  Public Overridable Sub FRM15STKG_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Try
      ' Errors during disposal are swallowed, so closing the form is never interrupted.
      dcTabe.Dispose()
      If Not (dsTabe Is Nothing) Then dsTabe.Dispose()
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' The row-progressive field can be edited only when the selected print type index equals 4; any
  ''' other index disables it.
  ''' </summary>
  Private Sub cbTipoStampa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoStampa.SelectedIndexChanged
    If cbTipoStampa.SelectedIndex = 4 Then
      edProgriga.Enabled = True
    Else
      edProgriga.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' An invalid centre shows the entity's message, resets the code to "0" and clears the
  ''' description. A valid centre shows the name returned in cCenrac.
  ''' </summary>
  Private Sub edCentro_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCentro.Validating
    Dim cCenrac As String = ""
    Dim cMess As String = ""

    Try
      If oCle Is Nothing Then Exit Sub

      If oCle.edCentro_Validated(NTSCInt(edCentro.Text), cCenrac, cMess) = False Then
        oApp.MsgBoxErr(cMess)
        edCentro.Text = "0"
        xxCentro.Text = ""
      Else
        xxCentro.Text = cCenrac
      End If

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  Private Sub edDaSocio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDaSocio.Validating
    Dim cDesCon As String = ""
    Dim cMess As String = ""

    Try
      If oCle Is Nothing Then Exit Sub

      ' The same entity lookup serves both ends of the member range. On failure the field falls
      ' back to "0".
      If oCle.edConto_Validated(NTSCInt(edDaSocio.Text), cDesCon, cMess) = False Then
        oApp.MsgBoxErr(cMess)
        edDaSocio.Text = "0"
        xxDaSocio.Text = ""
      Else
        xxDaSocio.Text = cDesCon
      End If

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  Private Sub edASocio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edASocio.Validating
    Dim cDesCon As String = ""
    Dim cMess As String = ""

    Try
      If oCle Is Nothing Then Exit Sub
      ' The default upper bound of nine 9s counts as an open limit. For "999999999" no lookup runs
      ' and the description stays empty, while "123" is looked up.
      If edASocio.Text = "9".PadRight(9, "9"c) Then
        xxASocio.Text = ""
      Else
        If oCle.edConto_Validated(NTSCInt(edASocio.Text), cDesCon, cMess) = False Then
          oApp.MsgBoxErr(cMess)
          edASocio.Text = "0"
          xxASocio.Text = ""
        Else
          xxASocio.Text = cDesCon
        End If
      End If

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  Private Sub edDaUva_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDaUva.Validating
    Dim cDArt As String = ""
    Dim cMess As String = ""

    Try
      If oCle Is Nothing Then Exit Sub

      ' The code is upper-cased before the lookup, so the field keeps the upper-case form of the
      ' code that was checked.
      edDaUva.Text = edDaUva.Text.ToUpper()
      If oCle.edCodart_Validated(edDaUva.Text, cDArt, cMess) = False Then
        oApp.MsgBoxErr(cMess)
        edDaUva.Text = ""
        xxDaUva.Text = ""
      Else
        xxDaUva.Text = cDArt
      End If

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  Private Sub edAUva_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAUva.Validating
    Dim cDArt As String = ""
    Dim cMess As String = ""

    Try
      If oCle Is Nothing Then Exit Sub
      ' A run of 18 "z" characters is treated as an open upper limit and skips the lookup.
      If edAUva.Text = "z".PadRight(18, "z"c) Then
        xxAUva.Text = ""
      Else
        edAUva.Text = edAUva.Text.ToUpper()
        If oCle.edCodart_Validated(edAUva.Text, cDArt, cMess) = False Then
          oApp.MsgBoxErr(cMess)
          edAUva.Text = ""
          xxAUva.Text = ""
        Else
          xxAUva.Text = cDArt
        End If
      End If

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
    Try
      NTSCallStandardZoom()

    Catch ex As Exception : GestErr(ex, Me)

    End Try
  End Sub

  ''' <summary>
  ''' Passes destination 1, while the screen-preview button passes 0. Stampa hands the value
  ''' unchanged to ReportPEInit.
  ''' </summary>
  Public Overridable Sub tlbStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
    Try
      Stampa(nDestin:=1)

    Catch ex As Exception
      GestErr(ex, Me)
    End Try

  End Sub

  Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
    Try
      Stampa(nDestin:=0)

    Catch ex As Exception
      GestErr(ex, Me)
    End Try

  End Sub

  Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
    ' Sends F1 to the form, which opens help the same way pressing the key would.
    SendKeys.Send("{F1}")
  End Sub

  Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
    Try
      Me.Close()

    Catch ex As Exception : GestErr(ex, Me)
    End Try
  End Sub

  Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
    Try
      oMenu.ReportImposta(Me)

    Catch ex As Exception : GestErr(ex, Me)
    End Try
  End Sub
  Public Overridable Sub Stampa(ByVal nDestin As Integer)
    Dim aPEInit As Object
    Dim nRetStato As Integer = 0
    Dim cFormula As String = ""
    Dim cNomeRpt As String = ""
    Dim cDesRpt As String = ""
    Dim cPathOverride As String = "Reports1"

    ' This combination is refused before any table work, so nothing is written to TTHHKGGR.
    If cbGradoMedio.SelectedValue = "C" AndAlso cbTipoStampa.SelectedValue = "1" Then
      oApp.MsgBoxInfo("Non è possibile selezionare il tipo stampa per uva e il grado medio per conferente.")
      Exit Sub
    End If

    ' Clears any rows left under this instance id, so the new summary does not mix with an earlier
    ' run.
    oMenu.ResetTblInstId("TTHHKGGR", False, oCle.lIITT)
    ' Runs before the Try, so an exception here goes to the toolbar handler's GestErr and the
    ' Finally reset does not run.
    oCle.CreazioneTabellaRiepilogo(cbTipoStampa.SelectedValue, NTSCInt(edAnno.Text), NTSCInt(edDaSocio.Text), NTSCInt(edASocio.Text), cbQualitaUva.SelectedValue, NTSCDec(edDaGrado.Text), NTSCDec(edAGrado.Text), cbGradoMedio.SelectedValue, edDaUva.Text, edAUva.Text, NTSCDate(edDataInizio.Text), NTSCDate(edDataFine.Text))
    Try


      ' Index 0 (Uva) filters only on company and instance id. Indexes 1 and 2 also use Crystal
      ' range syntax on tt_conto, for example "{TTHHKGGR.tt_conto} IN 0 TO 999999999" with the
      ' default bounds. Each index uses its own report file and path override.
      Select Case cbTipoStampa.SelectedIndex
        Case 0
          cNomeRpt = "BSVISTKG.RPT"
          cDesRpt = "Riepilogo quantità"
          cPathOverride = "Reports1"
          cFormula =
              "{TTHHKGGR.codditt} = " & ConvStrRpt(oApp.Ditta) & " AND " & _
              "{TTHHKGGR.instid} = " & oCle.lIITT
        Case 1
          cNomeRpt = "BSVISTK2.RPT"
          cDesRpt = "Riepilogo quantità"
          cPathOverride = "Reports2"
          cFormula =
              "{TTHHKGGR.codditt} = " & ConvStrRpt(oApp.Ditta) & " AND " & _
              "{TTHHKGGR.instid} = " & oCle.lIITT & " AND " & _
              "{TTHHKGGR.tt_conto} IN " & CInt(edDaSocio.Text) & " TO " & CInt(edASocio.Text)
        Case 2
          cNomeRpt = "BSVISTK3.RPT"
          cDesRpt = "Resa KG/Ha"
          cPathOverride = "Reports3"
          cFormula =
              "{TTHHKGGR.codditt} = " & ConvStrRpt(oApp.Ditta) & " AND " & _
              "{TTHHKGGR.instid} = " & oCle.lIITT & " AND " & _
              "{TTHHKGGR.tt_conto} IN " & CInt(edDaSocio.Text) & " TO " & CInt(edASocio.Text)
      End Select

      Dim cIndirizzoCantina As String
      Dim i As Integer
      Dim oAzienda As New DataTable

      'Recuperare i dati dell'azienda
      oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", oAzienda)
      ' Wrapped in single quotes so the report receives it as a string literal. It holds the two
      ' company-name parts joined together, then postcode, city and street, separated by spaces.
      cIndirizzoCantina = "'" & NTSCStr(oAzienda.Rows(0)("tb_azrags1")) & NTSCStr(oAzienda.Rows(0)("tb_azrags2"))
      cIndirizzoCantina &= " " & NTSCStr(oAzienda.Rows(0)("tb_azcap")) & " " & NTSCStr(oAzienda.Rows(0)("tb_azcitta")) & " " & NTSCStr(oAzienda.Rows(0)("tb_azindir")) & "'"

      aPEInit = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15STKG", cPathOverride, " ", 0, nDestin, cNomeRpt, False, cDesRpt, False)

      ' Exiting here still runs the Finally block, so the instance rows are cleared.
      If aPEInit Is Nothing Then
        Exit Sub
      End If

      ' Each column of the second dimension from 1 up is one report job. Row 0 holds the job
      ' handle and row 2 holds the data passed to CrpeResolveFormula. Each job gets the selection
      ' formula and the CANTINA header formula, then runs.
      For i = 1 To UBound(aPEInit, 2)
        nRetStato = oMenu.PESetSelectionFormula(NTSCInt(aPEInit.GetValue(0, i)), CrpeResolveFormula(Me, aPEInit.GetValue(2, i), cFormula))
        nRetStato = oMenu.PESetFormula(NTSCInt(aPEInit.GetValue(0, i)), "CANTINA", cIndirizzoCantina)
        nRetStato = oMenu.ReportPEVai(NTSCInt(aPEInit.GetValue(0, i)))
      Next
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
      ' Clears this run's rows after printing, whether printing succeeded or failed.
      oMenu.ResetTblInstId("TTHHKGGR", False, oCle.lIITT)
    End Try
  End Sub

  Private Sub edDaSocio_Validated(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edDaSocio.Validating

  End Sub

End Class
