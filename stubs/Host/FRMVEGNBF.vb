' Stand-in for the host's program that generates documents from pick notes (BSVEGNBF: form FRMVEGNBF,
' entity CLEVEGNBF, data class CLDVEGNBF): a plain one, the host's generation rules are not rebuilt. The
' user types the year of the pick notes (TESTPRB type "W" not yet evaded) and the type of the documents to
' make; OK makes one document a note through the document entity CLEVEBOLL: SettaTestata for its header,
' then a row per MOVPRB row (ScriviRigaDocDaNotaPre_Pers False leaves the row out), saves it and marks
' the note evaded. The document entity's events reach GestisciEventiEntityBoll.

Public Class FRMVEGNBF
    Inherits FRM__CHIL

    Public oCleGnbf As CLEVEGNBF
    Public edAnno As New NTSTextBoxNum With {.Name = "edAnno", .Location = New Drawing.Point(150, 12), .Size = New Drawing.Size(60, 20)}
    Public edTipork As New NTSTextBox With {.Name = "edTipork", .Text = "B", .Location = New Drawing.Point(150, 40), .Size = New Drawing.Size(30, 20)}
    Public WithEvents cmdOk As New NTSButton With {.Text = "Genera", .Location = New Drawing.Point(240, 12)}
    ''' <summary>The documents made by the last run.</summary>
    Public grDocumenti As New DataGridView With {.Dock = DockStyle.Bottom, .Height = 220, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEGNBF", "BEVEGNBF", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleGnbf = CType(o, CLEVEGNBF)
        AddHandler oCleGnbf.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleGnbf.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        edAnno.Text = Date.Today.Year.ToString
        Text = "Generazione documenti da note di prelievo"
        Size = New Drawing.Size(640, 340)
        Controls.AddRange({New Label With {.Text = "Anno note di prelievo", .Location = New Drawing.Point(8, 14), .Width = 140}, edAnno,
                           New Label With {.Text = "Tipo documento", .Location = New Drawing.Point(8, 42), .Width = 140}, edTipork, cmdOk, grDocumenti})
        Return True
    End Function

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        Dim dt As DataTable = oCleGnbf.Genera(NTSCInt(edAnno.Text), edTipork.Text.Trim.ToUpper)
        grDocumenti.DataSource = dt
        oApp.MsgBoxInfo("Documenti generati: " & dt.Rows.Count)
    End Sub
End Class

Public Class CLEVEGNBF
    Inherits CLE__BASE

    Public oCleBoll As CLEVEBOLL
    Public oCldGnbf As CLDVEGNBF

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        strNomeDal = "BDVEGNBF"
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        oCldGnbf = CType(ocldBase, CLDVEGNBF)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEBOLL", "BEVEBOLL", o, strErr) Then Throw New NTSException(strErr)
        oCleBoll = CType(o, CLEVEBOLL)
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntityBoll
        Return oCleBoll.Init(oApp, oScriptEngine, oCleLbmenu, "", False, "", "")
    End Function

    ''' <summary>A message of the document entity goes on to the program's form.</summary>
    Public Overridable Sub GestisciEventiEntityBoll(ByVal sender As Object, ByRef e As NTSEventArgs)
        If e.Message <> "" AndAlso e.TipoEvento = "" Then ThrowRemoteEvent(e)
    End Sub

    ''' <summary>The new document's header takes the pick note's account; dated today.</summary>
    Public Overridable Function SettaTestata(ByVal dtrNotaPre As DataRow) As Boolean
        oCleBoll.dttET.Rows(0)("et_conto") = dtrNotaPre("tm_conto")
        oCleBoll.dttET.Rows(0)("et_datdoc") = Date.Today
        Return True
    End Function

    ''' <summary>The new row takes the pick-note row's article, description, unit, quantity and price.</summary>
    Public Overridable Function ScriviRigaDocDaNotaPre_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean
        For Each c As String In {"codart", "descr", "unmis", "quant", "prezzo"}
            dtrNew("ec_" & c) = dtrOld("mm_" & c)
        Next
        Return True
    End Function

    ''' <summary>A document of type strTipork for each pick note of the year not yet evaded; the documents made.</summary>
    Public Function Genera(ByVal nAnno As Integer, ByVal strTipork As String) As DataTable
        Dim dtFatti As New DataTable
        dtFatti.Columns.Add("nota", GetType(Integer))
        dtFatti.Columns.Add("documento", GetType(Integer))
        For Each nota As DataRow In CLD__BASE.EseguiConParametri("SELECT * FROM testprb WHERE codditt = @d AND tm_tipork = 'W' AND tm_anno = @a AND tm_flevas = 'N' ORDER BY tm_serie, tm_numdoc", "@d", strDittaCorrente, "@a", nAnno).Rows
            Dim lNumdoc As Integer = 0
            oCleBoll.ResetVar()
            If Not oCleBoll.NuovoDocumento(strDittaCorrente, strTipork, nAnno, NTSCStr(nota("tm_serie")), lNumdoc, "") OrElse Not SettaTestata(nota) Then Continue For
            For Each riga As DataRow In CLD__BASE.EseguiConParametri("SELECT * FROM movprb WHERE codditt = @d AND mm_tipork = 'W' AND mm_anno = @a AND mm_serie = @s AND mm_numdoc = @n ORDER BY mm_riga",
                                                                     "@d", strDittaCorrente, "@a", nAnno, "@s", nota("tm_serie"), "@n", nota("tm_numdoc")).Rows
                Dim dtrNew As DataRow = oCleBoll.dttEC.NewRow
                For Each c As String In {"codditt", "tipork", "anno", "serie", "numdoc"}
                    dtrNew(If(c = "codditt", c, "ec_" & c)) = oCleBoll.dttET.Rows(0)(If(c = "codditt", c, "et_" & c))
                Next
                dtrNew("ec_riga") = riga("mm_riga")
                If Not ScriviRigaDocDaNotaPre_Pers(dtrNew, riga) Then Continue For
                oCleBoll.dttEC.Rows.Add(dtrNew)
                If Not oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.Count - 1) Then oCleBoll.dttEC.Rows.Remove(dtrNew)
            Next
            oCleBoll.CalcolaTotali()
            If Not oCleBoll.SalvaDocumento("N") Then Continue For
            CLD__BASE.EseguiConParametri("UPDATE testprb SET tm_flevas = 'S' WHERE codditt = @d AND tm_tipork = 'W' AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", "@d", strDittaCorrente, "@a", nAnno, "@s", nota("tm_serie"), "@n", nota("tm_numdoc"))
            dtFatti.Rows.Add(nota("tm_numdoc"), lNumdoc)
        Next
        Return dtFatti
    End Function
End Class

Public Class CLDVEGNBF
    Inherits CLD__BASE
End Class
