' Stand-in for the host's zoom window FRM__EVLETIX and its entity CLE__EVLETIX: the rows of a named
' zoom in a grid; Seleziona (Enter, a double click) puts the row's code in NTSZOOM.strIn and
' oParam.strOut and closes, Esc closes leaving them. NTSZOOM.ZoomStrIn opens it, as the host does,
' through the override lookup (a part's FRO__EVLETIX in its place, its entity a CLF__EVLETIX).

''' <summary>The zoom's query: the host's zoom definitions the parts use, else code and description of the zoom's table.</summary>
Public Class CLE__EVLETIX
    Inherits CLE__BASE

    Public Overridable Function LeggiZoom(ByVal strZoom As String, ByVal strDitta As String, ByVal oParam As CLE__CLDP) As DataTable
        Select Case strZoom.ToUpper
            Case "ZOOMTABHHDC"
                ' Loading lists of the year asked (all when none), with the carrier's name.
                Return CLD__BASE.EseguiConParametri("SELECT d.tb_coddist, d.tb_annodist, d.tb_datadist, d.tb_datasped, d.tb_commento, d.tb_codvett, IFNULL(v.tb_desvett, '') AS xx_codvett FROM tabhhdc d LEFT JOIN tabvett v ON v.codditt = d.codditt AND v.tb_codvett = d.tb_codvett WHERE d.codditt = @d AND (@a <= 0 OR d.tb_annodist = @a) ORDER BY d.tb_annodist, d.tb_coddist", "@d", strDitta, "@a", oParam.nAnno)
            Case "ZOOMTESTORD"
                ' The customer orders the caller's filter (oParam.strDescr, SQL on testord) lets through.
                Return CLD__BASE.EseguiConParametri("SELECT td_numord, td_serie, td_anno, td_tipork, td_datord, td_conto, IFNULL(an_descr1, '') AS xx_conto, td_totlordo, td_acuradi, td_vettor, td_totcoll, td_peso, td_pesonetto, testord.codditt FROM testord LEFT JOIN anagra ON anagra.codditt = testord.codditt AND an_conto = td_conto WHERE testord.codditt = @d" & If(oParam.strDescr.Trim = "", "", " AND " & oParam.strDescr) & " ORDER BY td_anno, td_serie, td_numord", "@d", strDitta)
            Case "ZOOMDOCUMENTI"
                ' The documents of the type and year asked, of the series when one is given.
                Return CLD__BASE.EseguiConParametri("SELECT tm_numdoc, tm_serie, tm_anno, tm_tipork, tm_datdoc, tm_conto, IFNULL(an_descr1, '') AS xx_conto FROM testmag LEFT JOIN anagra ON anagra.codditt = testmag.codditt AND an_conto = tm_conto WHERE testmag.codditt = @d AND tm_tipork = @t AND tm_anno = @a AND (@s = '' OR tm_serie = @s) ORDER BY tm_serie, tm_numdoc", "@d", strDitta, "@t", oParam.strTipo, "@a", oParam.nAnno, "@s", oParam.strAlfpar.Trim)
            Case "ZOOMSERIE"
                ' The series of the documents of a type (strDescr) and year (lContoCF).
                Return CLD__BASE.EseguiConParametri("SELECT DISTINCT tm_serie FROM testmag WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a ORDER BY tm_serie", "@d", strDitta, "@t", oParam.strDescr, "@a", oParam.lContoCF)
            Case "ZOOMANALOTTI"
                ' The lots of the article oParam.strTipo.
                Return CLD__BASE.EseguiConParametri("SELECT alo_lottox, alo_lotto, alo_datcrea FROM analotti WHERE codditt = @d AND alo_codart = @a ORDER BY alo_lotto", "@d", strDitta, "@a", oParam.strTipo)
            Case "ZOOMANAGRA"
                ' The accounts of the type asked (oParam.strTipo: "C" customers, "F" suppliers), all when none is asked.
                Return CLD__BASE.EseguiConParametri("SELECT an_conto AS Codice, an_descr1 AS Descrizione FROM anagra WHERE codditt = @d AND (@t = '' OR an_tipo = @t) ORDER BY an_conto", "@d", strDitta, "@t", oParam.strTipo)
            Case "ZOOMDOPIGP"
                Return CLD__BASE.EseguiConParametri("SELECT tb_codhhdi, tb_deshhdi, backcolor_row FROM tabhhdi WHERE codditt = @d ORDER BY tb_codhhdi", "@d", strDitta)
            Case "ZOOMDESTDIV"
                ' The destinations handed in oParam.oParam (table DESTDIV), else those of account lContoCF.
                Dim dt As DataTable = If(TypeOf oParam?.oParam Is DataSet, CType(oParam.oParam, DataSet).Tables("DESTDIV"), CLD__BASE.EseguiConParametri("SELECT * FROM destdiv WHERE codditt = @d AND dd_conto = @c", "@d", strDitta, "@c", oParam?.lContoCF))
                Dim dtZoom As New DataTable
                dtZoom.Columns.Add("Codice", GetType(Integer))
                dtZoom.Columns.Add("Descrizione", GetType(String))
                For Each r As DataRow In dt.Select("", "dd_coddest")
                    dtZoom.Rows.Add(r("dd_coddest"), r("dd_nomdest"))
                Next
                Return dtZoom
            Case Else
                Return NTSZOOM.Righe(strZoom, strDitta)
        End Select
    End Function
End Class

Public Class FRM__EVLETIX
    Inherits FRM__CHIL

    Public strNomeZoom As String = ""
    Public oParam As CLE__CLDP
    Public oCleEvletix As CLE__EVLETIX
    Public dttZoom As DataTable
    Public WithEvents grZoom As NTSGrid
    Public WithEvents grvZoom As NTSGridView
    Public WithEvents cmdSeleziona As NTSButton
    ''' <summary>True once a row was chosen.</summary>
    Public bScelto As Boolean

    Public Overridable Sub InitializeComponent()
        grZoom = New NTSGrid With {.Dock = DockStyle.Fill}
        grvZoom = New NTSGridView
        grZoom.MainView = grvZoom
        grvZoom.NTSAllowInsert = False
        grvZoom.NTSAllowUpdate = False
        grvZoom.NTSAllowDelete = False
        cmdSeleziona = New NTSButton With {.Text = "Seleziona", .Dock = DockStyle.Bottom}
        Controls.Add(grZoom)
        Controls.Add(cmdSeleziona)
        AddHandler grZoom.Table.CellDoubleClick, Sub() cmdSeleziona.PerformClick()
        Size = New System.Drawing.Size(720, 420)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    ''' <summary>The zoom strZoom (or the one in Param.strParam, as the menu opens it) of the company, on the row of NTSZOOM.strIn.</summary>
    Public Overridable Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal strDitta As String = "", Optional ByVal strZoom As String = "") As Boolean
        oMenu = Menu
        oApp = Menu.App
        oParam = If(Param, New CLE__CLDP)
        DittaCorrente = If(strDitta = "", oApp.Ditta, strDitta)
        strNomeZoom = If(strZoom <> "", strZoom, If(oParam.strParam <> "", oParam.strParam, "ZOOMTABHHDC")).ToUpper
        InitializeComponent()
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BE__EVLETIX", "BE__EVLETIX", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleEvletix = CType(o, CLE__EVLETIX)
        oCleEvletix.Init(oApp, Nothing, oMenu.oCleComm, "")
        dttZoom = oCleEvletix.LeggiZoom(strNomeZoom, DittaCorrente, oParam)
        InitControls()
        grZoom.DataSource = dttZoom
        For i As Integer = 0 To dttZoom.Rows.Count - 1
            If NTSCStr(dttZoom.Rows(i)(0)).Trim = NTSZOOM.strIn.Trim Then grvZoom.FocusedRowHandle = i
        Next
        CaricaTitoloForm()
        Return True
    End Function

    ''' <summary>The code column, and the description where the zoom has one.</summary>
    Public Overridable Sub InitControls()
        For i As Integer = 0 To Math.Min(dttZoom.Columns.Count, 2) - 1
            Dim n As String = dttZoom.Columns(i).ColumnName
            If i = 1 AndAlso n <> "Descrizione" AndAlso Not n.StartsWith("tb_des") Then Exit For
            grvZoom.Columns.Add(New NTSGridColumn With {.FieldName = n, .Name = n, .Caption = If(i = 0, "Codice", "Descrizione"), .Width = If(i = 0, 100, 300), .Visible = True})
        Next
    End Sub

    Public Overridable Sub CaricaTitoloForm()
        Text = "Zoom " & strNomeZoom
    End Sub

    Public Overridable Sub cmdSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        Dim r As DataRow = grvZoom.NTSGetCurrentDataRow
        If r Is Nothing Then Return
        NTSZOOM.strIn = NTSCStr(r(0))
        oParam.strOut = NTSZOOM.strIn
        ' The whole row chosen goes back too (oParam.oParam), for the callers that take more than the code.
        oParam.oParam = dttZoom.Clone
        CType(oParam.oParam, DataTable).ImportRow(r)
        If strNomeZoom = "ZOOMDOCUMENTI" Then
            oParam.strAlfpar = NTSCStr(r("tm_serie"))
            oParam.lNumpar = NTSCInt(r("tm_numdoc"))
        End If
        bScelto = True
        Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            cmdSeleziona.PerformClick()
            Return True
        End If
        If keyData = Keys.Escape Then
            Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
