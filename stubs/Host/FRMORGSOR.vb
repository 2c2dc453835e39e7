' Stand-in for the host's customer-order program (BSORGSOR: form FRMORGSOR, entity CLEORGSOR, data class
' CLDORGSOR): a plain one, the host's order rules are not rebuilt. An order is a header of TESTORD (td_*,
' et_* in the table TESTA) and its rows of MOVORD (mo_*, ec_* in CORPO), kept through the document entity
' CLEMGDOCU. The user types the order's type, year, series and number: Apri opens it, Nuovo starts one;
' the header's boxes and the rows' grid edit it; Salva (F9) writes it, Ripristina (F8) reads it again,
' Cancella (F4) deletes it, Zoom (F5) lists the codes of the focused field. Its parameter
' "APRI;tipork;anno;serie;numord" (RunChild) opens that order. A part's FROORGSOR, CLFORGSOR and
' CLHORGSOR are created in place of the host's through the override lookup.
Imports System.Reflection

Public Class FRMORGSOR
    Inherits FRM__CHIL

    Public oCleGsor As CLEORGSOR
    Public dsGsor As DataSet
    Public dcGsor As New BindingSource
    Public dcGsorRighe As New BindingSource
    ''' <summary>True while an order is being loaded into the form.</summary>
    Public bInLoadOrd As Boolean
    ''' <summary>The rows of MOVORD of the order named by the parameter, as stored.</summary>
    Public dttRighe As DataTable
    Public NtsBarManager1 As NTSBarManager
    Public tlbMnuRecord As NTSBarSubItem
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbApri As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbDuplica As NTSBarButtonItem
    Public WithEvents tlbCancellaRiga As NTSBarButtonItem
    Public flMain As NTSFlowLayoutPanel
    Public pnWingBottom As NTSPanel
    Public grRighe As NTSGrid
    Public WithEvents grvRighe As NTSGridView
    Public ec_riga, ec_codart, ec_descr, ec_colli, ec_quant, ec_datcons, ec_prezzo, ec_valore, ec_stasino, ec_fase, xxo_lottox As NTSGridColumn
    Public edTipork, edSerie As NTSTextBox
    Public edAnno, edNumord, edEt_conto, edEt_coddest, edEt_codagen1 As NTSTextBoxNum
    Public edEt_datdoc As NTSTextBoxData
    Public lbXx_conto As NTSLabel

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNORGSOR", "BEORGSOR", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleGsor = CType(o, CLEORGSOR)
        AddHandler oCleGsor.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleGsor.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        InitControls()
        CaricaCombo()
        Dim p() As String = (If(Param Is Nothing, "", Param.strParam) & ";;;;;").Split(";"c)
        If p(0) = "APRI" Then
            edTipork.Text = p(1) : edAnno.Text = NTSCInt(p(2)).ToString : edSerie.Text = p(3) : edNumord.Text = NTSCInt(p(4)).ToString
            dttRighe = CLD__BASE.EseguiConParametri("SELECT * FROM movord WHERE codditt = @d AND mo_tipork = @t AND mo_anno = @a AND mo_serie = @s AND mo_numord = @n ORDER BY mo_riga",
                                                    "@d", DittaCorrente, "@t", p(1), "@a", NTSCInt(p(2)), "@s", p(3), "@n", NTSCInt(p(4)))
            Apri(False)
            Text = "Gestione ordini " & p(1) & " " & NTSCInt(p(2)) & "/" & p(3).Trim & " " & NTSCInt(p(4))
        Else
            Apri(True)
        End If
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbNuovo = New NTSBarButtonItem With {.Caption = "Nuovo", .Name = "tlbNuovo", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F2)}
        tlbApri = New NTSBarButtonItem With {.Caption = "Apri", .Name = "tlbApri", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F3)}
        tlbSalva = New NTSBarButtonItem With {.Caption = "Salva", .Name = "tlbSalva", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F9)}
        tlbRipristina = New NTSBarButtonItem With {.Caption = "Ripristina", .Name = "tlbRipristina", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F8)}
        tlbCancella = New NTSBarButtonItem With {.Caption = "Cancella", .Name = "tlbCancella", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)}
        tlbZoom = New NTSBarButtonItem With {.Caption = "Zoom", .Name = "tlbZoom", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)}
        tlbDuplica = New NTSBarButtonItem With {.Caption = "Duplica", .Name = "tlbDuplica"}
        tlbCancellaRiga = New NTSBarButtonItem With {.Caption = "Cancella riga", .Name = "tlbCancellaRiga", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)}
        tlbMnuRecord = New NTSBarSubItem With {.Caption = "Record", .Name = "tlbMnuRecord"}
        tlbMnuRecord.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbDuplica), New DevExpress.XtraBars.LinkPersistInfo(tlbCancellaRiga)})
        Dim tlbMain As New NTSBar
        tlbMain.LinksPersistInfo.AddRange({tlbNuovo, tlbApri, tlbSalva, tlbRipristina, tlbCancella, tlbZoom, tlbMnuRecord}.Select(Function(i) New DevExpress.XtraBars.LinkPersistInfo(i)).ToArray)
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbNuovo, tlbApri, tlbSalva, tlbRipristina, tlbCancella, tlbZoom, tlbDuplica, tlbCancellaRiga, tlbMnuRecord})
        NtsBarManager1.Form = Me

        edTipork = New NTSTextBox With {.Name = "edTipork", .Text = "R", .Location = New Drawing.Point(50, 8), .Size = New Drawing.Size(30, 20)}
        edAnno = New NTSTextBoxNum With {.Name = "edAnno", .Text = Date.Today.Year.ToString, .Location = New Drawing.Point(130, 8), .Size = New Drawing.Size(50, 20)}
        edSerie = New NTSTextBox With {.Name = "edSerie", .Text = " ", .Location = New Drawing.Point(230, 8), .Size = New Drawing.Size(30, 20)}
        edNumord = New NTSTextBoxNum With {.Name = "edNumord", .Location = New Drawing.Point(330, 8), .Size = New Drawing.Size(70, 20)}
        Dim pnChiave As New Panel With {.Dock = DockStyle.Top, .Height = 34}
        pnChiave.Controls.AddRange({New Label With {.Text = "Tipo", .Location = New Drawing.Point(8, 10), .Width = 40}, edTipork,
                                    New Label With {.Text = "Anno", .Location = New Drawing.Point(90, 10), .Width = 40}, edAnno,
                                    New Label With {.Text = "Serie", .Location = New Drawing.Point(190, 10), .Width = 40}, edSerie,
                                    New Label With {.Text = "Numero", .Location = New Drawing.Point(270, 10), .Width = 55}, edNumord})

        edEt_conto = New NTSTextBoxNum With {.Name = "edEt_conto", .NTSDbField = "TESTA.et_conto", .Location = New Drawing.Point(90, 22), .Size = New Drawing.Size(80, 20)}
        lbXx_conto = New NTSLabel With {.Name = "lbXx_conto", .NTSDbField = "TESTA.xx_conto", .Location = New Drawing.Point(175, 22), .Size = New Drawing.Size(180, 20)}
        edEt_coddest = New NTSTextBoxNum With {.Name = "edEt_coddest", .NTSDbField = "TESTA.et_coddest", .Location = New Drawing.Point(90, 46), .Size = New Drawing.Size(80, 20)}
        edEt_codagen1 = New NTSTextBoxNum With {.Name = "edEt_codagen1", .NTSDbField = "TESTA.et_codagen", .Location = New Drawing.Point(90, 70), .Size = New Drawing.Size(80, 20)}
        edEt_datdoc = New NTSTextBoxData With {.Name = "edEt_datdoc", .NTSDbField = "TESTA.et_datdoc", .Location = New Drawing.Point(90, 94), .Size = New Drawing.Size(100, 20)}
        Dim fmTesta As New NTSGroupBox With {.Name = "fmTesta", .Text = "Testata", .Size = New Drawing.Size(370, 120)}
        fmTesta.Controls.AddRange({New NTSLabel With {.Text = "Cliente", .Location = New Drawing.Point(4, 24), .Width = 84}, edEt_conto, lbXx_conto,
                                   New NTSLabel With {.Text = "Destinazione", .Location = New Drawing.Point(4, 48), .Width = 84}, edEt_coddest,
                                   New NTSLabel With {.Text = "Agente", .Location = New Drawing.Point(4, 72), .Width = 84}, edEt_codagen1,
                                   New NTSLabel With {.Text = "Data", .Location = New Drawing.Point(4, 96), .Width = 84}, edEt_datdoc})
        flMain = New NTSFlowLayoutPanel With {.Name = "flMain", .Dock = DockStyle.Top, .Height = 132}
        flMain.Controls.Add(fmTesta)
        pnWingBottom = New NTSPanel With {.Name = "pnWingBottom", .Dock = DockStyle.Right, .Width = 250}

        grRighe = New NTSGrid With {.Dock = DockStyle.Fill, .Name = "grRighe"}
        grvRighe = New NTSGridView With {.Name = "grvRighe"}
        grRighe.MainView = grvRighe
        grvRighe.AddColumnBackColor("backcolor_row")
        grvRighe.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Dim n As Integer = 0
        Dim Colonna = Function(strCampo As String, strCaption As String) As NTSGridColumn
                          n += 1
                          Return New NTSGridColumn With {.Name = strCampo, .FieldName = strCampo, .Caption = strCaption, .Visible = True, .VisibleIndex = n, .Width = 80}
                      End Function
        ec_riga = Colonna("ec_riga", "Riga") : ec_codart = Colonna("ec_codart", "Articolo") : ec_descr = Colonna("ec_descr", "Descrizione")
        ec_colli = Colonna("ec_colli", "Colli") : ec_quant = Colonna("ec_quant", "Quantità") : ec_datcons = Colonna("ec_datcons", "Consegna")
        ec_prezzo = Colonna("ec_prezzo", "Prezzo") : ec_valore = Colonna("ec_valore", "Valore") : ec_stasino = Colonna("ec_stasino", "Tipo riga")
        ec_fase = Colonna("ec_fase", "Fase") : xxo_lottox = Colonna("xxo_lottox", "Lotto")
        For Each c As NTSGridColumn In {ec_riga, ec_descr, ec_valore}
            c.Enabled = False
            c.OptionsColumn.AllowEdit = False
        Next
        grvRighe.Columns.AddRange({ec_riga, ec_codart, ec_descr, ec_colli, ec_quant, ec_datcons, ec_prezzo, ec_valore, ec_stasino, ec_fase, xxo_lottox})
        Controls.AddRange({grRighe, pnWingBottom, flMain, pnChiave})
        Text = "Gestione ordini"
        Size = New Drawing.Size(1100, 650)
    End Sub

    Public Overridable Sub InitControls()
        grvRighe.NTSSetParam(oMenu, "Righe ordine")
        edEt_conto.NTSSetParam(oMenu, "Cliente", "0", 9, 0, 999999999)
        edEt_conto.NTSZoom = "ZOOMANAGRA"
        ec_codart.NTSSetParamSTR(oMenu, "Articolo", 50)
        ec_codart.NTSSetParamZoom("ZOOMARTICO")
    End Sub

    Public Overridable Sub CaricaCombo()
    End Sub

    ''' <summary>Binds the header's boxes to TESTA and the grid to CORPO.</summary>
    Public Overridable Sub Bindcontrols()
        NTSFormAddDataBinding(dcGsor, Me)
    End Sub

    ''' <summary>The fields no table holds, cleared (state 0) when an order is loaded.</summary>
    Public Overridable Sub SetUnboundFiled(ByVal nStato As Integer)
    End Sub

    ''' <summary>The entity's events: messages and questions as the base form's; other types (the parts' own) are left to the override.</summary>
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        If e.TipoEvento = "" OrElse e.TipoEvento = "MSG_INFO" OrElse e.TipoEvento = "MSG_YESNO" OrElse e.TipoEvento = "INPUTBOX" Then MyBase.GestisciEventiEntity(sender, e)
    End Sub

    ''' <summary>Opens the order of the key boxes (or a new one): its header and rows in the form.</summary>
    Public Overridable Function Apri(ByVal bNew As Boolean) As Boolean
        bInLoadOrd = True
        Try
            Dim ok As Boolean
            If bNew Then
                ok = oCleGsor.NuovoOrdine(DittaCorrente, edTipork.Text.Trim.ToUpper, NTSCInt(edAnno.Text), edSerie.Text, 0, "")
            Else
                ok = oCleGsor.ApriOrdine(DittaCorrente, False, edTipork.Text.Trim.ToUpper, NTSCInt(edAnno.Text), edSerie.Text, NTSCInt(edNumord.Text), oCleGsor.dsShared)
            End If
            If Not ok Then
                ' An order not found leaves a new one in the form.
                If Not bNew Then Apri(True)
                Return False
            End If
            Lega()
            SetUnboundFiled(0)
        Finally
            bInLoadOrd = False
        End Try
        GrvRighe_RowColChange()
        Return True
    End Function

    ''' <summary>Shows the entity's order (its tables are read anew at each opening).</summary>
    Protected Sub Lega()
        dsGsor = oCleGsor.dsShared
        edNumord.Text = NTSCStr(oCleGsor.dttET.Rows(0)("et_numord"))
        dcGsor.DataSource = dsGsor.Tables("TESTA")
        dcGsorRighe.DataSource = dsGsor.Tables("CORPO")
        grRighe.DataSource = dcGsorRighe
        Bindcontrols()
    End Sub

    ''' <summary>The focused row changed: True when it may.</summary>
    Public Overridable Function GrvRighe_RowColChange() As Boolean
        Return True
    End Function

    Private Sub grvRighe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvRighe.NTSFocusedRowChanged
        If Not bInLoadOrd Then GrvRighe_RowColChange()
    End Sub

    ''' <summary>A changed row is accepted by the entity (RecordSalva) before the grid leaves it.</summary>
    Private Sub grvRighe_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvRighe.NTSBeforeRowUpdate
        Dim r As DataRowView = TryCast(grvRighe.GetFocusedRow, DataRowView)
        ' A new row left empty is no row.
        If r Is Nothing OrElse (r.IsNew AndAlso NTSCStr(r("ec_codart")) = "") Then Return
        r.EndEdit()
        e.Allow = oCleGsor.RecordSalva(oCleGsor.dttEC.Rows.IndexOf(r.Row), False, Nothing)
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Apri(True)
    End Sub

    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Apri(False)
    End Sub

    ''' <summary>Writes the order after the header's checks; then the entity reads the stored order again (RipristinaDocumento), also when the writing fails.</summary>
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Validate()
        dcGsor.EndEdit()
        If Not grvRighe.UpdateCurrentRow() Then Return
        dcGsorRighe.EndEdit()
        If Not oCleGsor.TestPreSalvaTestord() Then Return
        If oCleGsor.SalvaOrdine("U") Then oApp.MsgBoxInfo("Ordine " & NTSCStr(oCleGsor.dttET.Rows(0)("et_numord")) & " salvato.")
        oCleGsor.RipristinaDocumento()
        Lega()
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Apri(NTSCInt(edNumord.Text) = 0)
    End Sub

    ''' <summary>Deletes the order, after asking.</summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        If oApp.MsgBoxInfoYesNo_DefYes("Cancellare l'ordine?") <> DialogResult.Yes Then Return
        If oCleGsor.SalvaOrdine("D") Then Apri(True)
    End Sub

    ''' <summary>The zoom of the focused box or grid column.</summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        NTSCallStandardZoom()
    End Sub

    ''' <summary>Copies the order as a new one of the same type, year and series (the next number).</summary>
    Public Overridable Sub tlbDuplica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDuplica.ItemClick
        If oCleGsor.DuplicaDoc(edTipork.Text.Trim.ToUpper, NTSCInt(edAnno.Text), edSerie.Text, 0, 0, 0, "", 0) Then Lega()
    End Sub

    ''' <summary>Deletes the focused row, after asking; the entity is told (RecordSalva with the row taken away).</summary>
    Public Overridable Sub tlbCancellaRiga_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancellaRiga.ItemClick
        Dim r As DataRowView = TryCast(grvRighe.GetFocusedRow, DataRowView)
        If r Is Nothing Then Return
        Dim nRow As Integer = oCleGsor.dttEC.Rows.IndexOf(r.Row)
        Dim oRiga As Object = Nothing
        If grvRighe.NTSDeleteRigaCorrente(dcGsorRighe, True, oRiga) Then oCleGsor.RecordSalva(nRow, True, CType(oRiga, DataRow))
    End Sub
End Class

''' <summary>What the totals of an order give back.</summary>
Public Class OutTestata
    Public dTotdoc As Decimal
End Class

''' <summary>
''' The host's order entity: opens (ApriOrdine), starts (NuovoOrdine), checks and writes (SalvaOrdine) an
''' order. The column checks are the entity's Before/AfterColUpdate_TABLE_column members, called by name;
''' a check that answers False and leaves the value typed puts the old one back (a Sub accepts).
''' </summary>
Public Class CLEORGSOR
    Inherits CLEMGDOCU

    Public oCldGsor As CLDORGSOR
    Public strProgChiamante As String = ""
    ''' <summary>The agent of the counter-entry, proposed for the sales.</summary>
    Public lAgControp As Integer
    Public oCondCommerciali As NTSCondCommerciali
    Public gstrTipoArtConf As String = ""
    Public gbUsaFiltroCommessa As Boolean
    Public gbRiportaFasiFantasmi As Boolean
    Public gbUsaFiltroPadre As Boolean
    Private bNoCheck As Boolean

    Public Sub New()
        strTabT = "testord" : strTabC = "movord" : strPreT = "td_" : strPreC = "mo_" : strNum = "numord"
    End Sub

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        strNomeDal = "BDORGSOR"
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        oCldGsor = CType(ocldBase, CLDORGSOR)
        Return True
    End Function

    ''' <summary>The options of the order type (read by the overrides).</summary>
    Public Overridable Function LeggiRegistroDoc(ByVal strTipodoc As String) As Boolean
        Return True
    End Function

    ''' <summary>Opens an order into ds; False when it is not there.</summary>
    Public Overridable Function ApriOrdine(ByVal strDitta As String, ByVal bNew As Boolean, ByVal strTipoDoc As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        If Not LeggiRegistroDoc(strTipoDoc) OrElse Not ApriDoc(strDitta, bNew, strTipoDoc, nAnno, strSerie, lNumdoc, ds) Then Return False
        If Not bNew AndAlso dttET.Rows.Count = 0 Then
            ThrowRemoteEvent(New NTSEventArgs("", "Ordine " & strTipoDoc & " " & nAnno & "/" & strSerie.Trim & " " & lNumdoc & " inesistente."))
            Return False
        End If
        Prepara()
        Return True
    End Function

    ''' <summary>Starts a new order dated today, numbered next of its type, year and series.</summary>
    Public Overridable Function NuovoOrdine(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByVal strModello As String) As Boolean
        If Not LeggiRegistroDoc(strTipoDoc) OrElse Not NuovoDocumento(strDitta, strTipoDoc, nAnno, strSerie, lNumdoc, strModello) Then Return False
        dttET.Rows(0)("et_datdoc") = Date.Today
        Prepara()
        Return True
    End Function

    ''' <summary>The columns of the form that no table holds, the rows' colours and the column checks.</summary>
    Private Sub Prepara()
        If Not dttET.Columns.Contains("xx_codhhtd") Then dttET.Columns.Add("xx_codhhtd", GetType(String))
        For Each c As String In {"xxo_lottox", "backcolor_row"}
            If Not dttEC.Columns.Contains(c) Then dttEC.Columns.Add(c, If(c = "backcolor_row", GetType(Integer), GetType(String)))
        Next
        For Each r As DataRow In dttEC.Rows
            ColoraCelle(r)
        Next
        dttEC.AcceptChanges()
        For Each t As DataTable In {dttET, dttEC}
            AddHandler t.ColumnChanging, AddressOf ColonnaInCambio
            AddHandler t.ColumnChanged, AddressOf ColonnaCambiata
        Next
        AddHandler dttEC.TableNewRow, AddressOf NuovaRiga
    End Sub

    Private Sub NuovaRiga(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        bNoCheck = True
        e.Row("codditt") = strDittaCorrente
        e.Row("ec_riga") = 0
        If dttET.Rows.Count > 0 Then e.Row("ec_datcons") = If(dttET.Rows(0)("et_datcons") Is DBNull.Value, dttET.Rows(0)("et_datdoc"), dttET.Rows(0)("et_datcons"))
        bNoCheck = False
    End Sub

    Private Function Controllo(ByVal strPre As String, ByVal c As DataColumn) As MethodInfo
        If bNoCheck Then Return Nothing
        Return Me.GetType.GetMethod(strPre & c.Table.TableName & "_" & c.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function

    Private Sub ColonnaInCambio(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim m As MethodInfo = Controllo("BeforeColUpdate_", e.Column)
        If m Is Nothing Then Return
        Dim proposto As Object = e.ProposedValue
        Dim ok As Object = m.Invoke(Me, New Object() {sender, e})
        If ok IsNot Nothing AndAlso Not CBool(ok) AndAlso Equals(e.ProposedValue, proposto) Then e.ProposedValue = e.Row(e.Column)
    End Sub

    Private Sub ColonnaCambiata(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim m As MethodInfo = Controllo("AfterColUpdate_", e.Column)
        If m IsNot Nothing Then m.Invoke(Me, New Object() {sender, e})
    End Sub

    ''' <summary>The account's checks: it must be in ANAGRA (0: none); its name goes to xx_conto.</summary>
    Public Overridable Function BeforeColUpdate_TESTA_et_conto(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return BeforeColUpdate_TESTA_et_contoSTD(sender, e)
    End Function

    Public Overridable Function BeforeColUpdate_TESTA_et_contoSTD(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strDescr As String = ""
        If NTSCInt(e.ProposedValue) <> 0 AndAlso Not oCldGsor.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "ANAGRA", "N", strDescr) Then
            ThrowRemoteEvent(New NTSEventArgs("", "Conto |" & NTSCStr(e.ProposedValue) & "| inesistente"))
            Return False
        End If
        e.Row("xx_conto") = strDescr
        Return True
    End Function

    ''' <summary>A destination of the account (0: none) must be in DESTDIV.</summary>
    Public Overridable Function BeforeColUpdate_TESTA_et_coddest(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        If NTSCInt(e.ProposedValue) = 0 OrElse CLD__BASE.EseguiConParametri("SELECT 1 FROM destdiv WHERE codditt = @d AND dd_conto = @c AND dd_coddest = @n", "@d", strDittaCorrente, "@c", NTSCInt(e.Row("et_conto")), "@n", NTSCInt(e.ProposedValue)).Rows.Count > 0 Then Return True
        ThrowRemoteEvent(New NTSEventArgs("", "Destinazione |" & NTSCStr(e.ProposedValue) & "| inesistente"))
        Return False
    End Function

    ''' <summary>A row's article (empty: none yet) must be in ARTICO; its description goes to the row.</summary>
    Public Overridable Function BeforeColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strDescr As String = ""
        If NTSCStr(e.ProposedValue) = "" Then Return True
        If Not oCldGsor.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "ARTICO", "S", strDescr) Then
            ThrowRemoteEvent(New NTSEventArgs("", "Articolo |" & NTSCStr(e.ProposedValue) & "| inesistente"))
            Return False
        End If
        e.Row("ec_descr") = strDescr
        Return True
    End Function

    Public Overridable Function BeforeColUpdate_CORPO_ec_quant(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return True
    End Function

    Public Overridable Function BeforeColUpdate_CORPO_ec_datcons(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return True
    End Function

    Public Overridable Function BeforeColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return True
    End Function

    Public Overridable Function AfterColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return True
    End Function

    ''' <summary>Accepts a row (its article checked, a new row numbered next), colours it and totals the order.</summary>
    Public Overrides Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
        If Not MyBase.RecordSalva(nRow, bDelete, dtrDeleted) Then Return False
        If Not bDelete AndAlso nRow >= 0 AndAlso nRow < dttEC.Rows.Count Then
            Dim r As DataRow = dttEC.Rows(nRow)
            If NTSCInt(r("ec_riga")) = 0 Then r("ec_riga") = 1 + dttEC.Rows.Cast(Of DataRow).Where(Function(x) x.RowState <> DataRowState.Deleted).Max(Function(x) NTSCInt(x("ec_riga")))
            ColoraCelle(r)
        End If
        Return CalcolaTotali(New OutTestata)
    End Function

    ''' <summary>A row's colour (backcolor_row): none.</summary>
    Public Overridable Function ColoraCelle(ByVal dtrRow As DataRow) As Boolean
        dtrRow("backcolor_row") = 0
        Return True
    End Function

    ''' <summary>Each row's value (quantity x price), their sum as the order's total; the weight starts from 0.</summary>
    Public Overridable Function CalcolaTotali(ByRef oTestata As OutTestata) As Boolean
        Dim tot As Decimal = 0
        For Each r As DataRow In dttEC.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            r("ec_valore") = Math.Round(NTSCDec(r("ec_quant")) * NTSCDec(r("ec_prezzo")), 2, MidpointRounding.AwayFromZero)
            tot += NTSCDec(r("ec_valore"))
        Next
        dttET.Rows(0)("et_totdoc") = tot
        dttET.Rows(0)("et_peso") = 0
        oTestata.dTotdoc = tot
        Return True
    End Function

    ''' <summary>The header's checks before writing: an account is needed.</summary>
    Public Overridable Function TestPreSalvaTestord() As Boolean
        If NTSCInt(dttET.Rows(0)("et_conto")) <> 0 Then Return True
        ThrowRemoteEvent(New NTSEventArgs("", "Indicare il cliente."))
        Return False
    End Function

    ''' <summary>Writes the order with its totals (strState "D": deletes it).</summary>
    Public Overridable Function SalvaOrdine(ByVal strState As String) As Boolean
        If strState <> "D" AndAlso Not CalcolaTotali(New OutTestata) Then Return False
        Return SalvaDocumento(strState)
    End Function

    ''' <summary>Reads the order again as stored (a new one, not stored, stays as it is).</summary>
    Public Overridable Function RipristinaDocumento() As Boolean
        If bNuovoDoc Then Return True
        Dim h As DataRow = dttET.Rows(0)
        Return ApriOrdine(strDittaCorrente, bNuovoDoc, NTSCStr(h("et_tipork")), NTSCInt(h("et_anno")), NTSCStr(h("et_serie")), NTSCInt(h("et_numord")), dsShared)
    End Function

    ''' <summary>Makes the order a new one with the key given (number 0: the next), the account given (0: its own), to be written.</summary>
    Public Overridable Function DuplicaDoc(ByVal strNewTipork As String, ByVal nNewAnno As Integer, ByVal strNewSerie As String, ByVal lNewNumord As Integer, ByVal lNewConto As Integer, ByVal nNewTipobf As Integer, ByVal strNewModello As String, ByVal nMagazzino2 As Integer) As Boolean
        If lNewNumord = 0 Then lNewNumord = NTSCInt(CLD__BASE.EseguiConParametri("SELECT COALESCE(MAX(td_numord), 0) + 1 FROM testord WHERE codditt = @d AND td_tipork = @t AND td_anno = @a AND td_serie = @s",
                                                                                  "@d", strDittaCorrente, "@t", strNewTipork, "@a", nNewAnno, "@s", strNewSerie).Rows(0)(0))
        bNoCheck = True
        Dim h As DataRow = dttET.Rows(0)
        h("et_tipork") = strNewTipork : h("et_anno") = nNewAnno : h("et_serie") = strNewSerie : h("et_numord") = lNewNumord
        If lNewConto <> 0 Then h("et_conto") = lNewConto
        bNoCheck = False
        For Each t As DataTable In {dttET, dttEC}
            t.AcceptChanges()
            For Each r As DataRow In t.Rows
                r.SetAdded()
            Next
        Next
        bNuovoDoc = True
        Return True
    End Function

    ''' <summary>The commercial-conditions request of the order (made once).</summary>
    Public Overridable Function SettaCondCommerciali_IstanziaNTSCondCommerciali() As Boolean
        If oCondCommerciali Is Nothing Then oCondCommerciali = New NTSCondCommerciali
        oCondCommerciali.SvuotaDati()
        Return True
    End Function
End Class

''' <summary>The host's order data class.</summary>
Public Class CLDORGSOR
    Inherits CLD__BASE

    ''' <summary>The decimals of a unit price in the currency (0: the company's).</summary>
    Public Overridable Function TrovaNdecSuPrzUn(ByVal nCodvalu As Integer) As Integer
        Return 2
    End Function
End Class
