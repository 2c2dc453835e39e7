' Stand-in for the host's zoom (NTSZOOM) and its zoom entity (CLE__CZOO): a list window (FRM__EVLETIX) over the table of the zoom's
' name (ZOOMTABLE) that returns the chosen code in strIn. It opens on the row of the code already given;
' Enter or a double click chooses, Esc leaves strIn as it was. In a test's automatic mode it takes that row
' (or the code the test queued in Scelte) without showing, as Enter would.
Public Class NTSZOOM
    Public Shared strIn As String = ""
    ''' <summary>In a test's automatic mode, the codes the user picks in the next zooms; none queued: the row of strIn.</summary>
    Public Shared ReadOnly Scelte As New Queue(Of String)

    ''' <summary>The zoom of a host lookup type (NTSSetParamTabe's number).</summary>
    Public Shared Function ZoomDiTipo(ByVal nTipo As Integer) As String
        Select Case nTipo
            Case 1 : Return "ZOOMARTICO"
            Case 4, 5, 6 : Return "ZOOMANAGRA"
            Case NTSTextBoxNum.MD_TYPE_TABE.TIPO_TABCAGE : Return "ZOOMTABCAGE"
            Case 86 : Return "ZOOMTABCAUC"
            Case 87 : Return "ZOOMTABCAUM"
            Case 88 : Return "ZOOMTABTPBF"
            Case 89 : Return "ZOOMDESTDIV"
            Case 304 : Return "ZOOMTABVETT"
            Case 264 : Return "ZOOMTABSTAT"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>The rows a zoom lists: code and description of the table, for the company.</summary>
    Public Shared Function Righe(ByVal strZoom As String, ByVal strDitta As String) As DataTable
        Dim tabella As String = If(strZoom.ToUpper.StartsWith("ZOOM"), strZoom.Substring(4), strZoom)
        Dim campoCod As String = "", campoDes As String = ""
        If Not CLD__BASE.CampiCodice(tabella, campoCod, campoDes) Then Return New DataTable
        Dim colonne As DataTable = CLD__BASE.ColonneDb(tabella)
        Dim conDitta As Boolean = colonne.Select("nome = 'codditt'").Length > 0 AndAlso campoCod <> "codditt"
        Dim des As String = If(colonne.Select("nome = '" & campoDes & "'").Length > 0, campoDes, "''")
        Return CLD__BASE.EseguiConParametri("SELECT " & campoCod & " AS Codice, " & des & " AS Descrizione FROM " & tabella.ToLower & If(conDitta, " WHERE codditt = @d", "") & " ORDER BY " & campoCod, "@d", strDitta)
    End Function

    ''' <summary>Runs a zoom on a box holding strIn through the zoom entity (the host's CLE__CZOO, or a part's CLF__CZOO in its place); the box's text comes back in strIn.</summary>
    Public Shared Function ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef Param As CLE__CLDP, Optional ByVal Menu As CLE__MENU = Nothing) As Boolean
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll("", "", "BE__CZOO", "BE__CZOO", o, strErr) Then Return False
        Dim z As CLE__CZOO = CType(o, CLE__CZOO)
        z.oMenu = If(Menu, New CLE__MENU(New CLE__APP))
        Dim prima As String = strIn
        Dim ed As New DevExpress.XtraEditors.ButtonEdit With {.Text = strIn}
        z.Zoom(strZoom, ed, strDitta, "", Param)
        strIn = ed.Text
        Return z.bScelto OrElse strIn <> prima
    End Function
End Class

''' <summary>The host's zoom entity: runs a zoom by name on a box (the host creates a part's CLF__CZOO in its place).</summary>
Public Class CLE__CZOO
    Public oMenu As CLE__MENU
    ''' <summary>True once a row was chosen.</summary>
    Public bScelto As Boolean

    ''' <summary>The standard zoom: the list window on the row of the box's code; the code chosen goes in the box.</summary>
    Public Overridable Sub Zoom(ByVal strPrgZoom As String, ByRef edCtrl As DevExpress.XtraEditors.ButtonEdit, ByVal strDitta As String, ByVal strFiltriVb6 As String, ByVal oFiltriTb As CLE__CLDP)
        If edCtrl IsNot Nothing Then NTSZOOM.strIn = edCtrl.Text
        ' The list window is the host's FRM__EVLETIX, or the override a part has of it.
        Using f As FRM__EVLETIX = CType(Activator.CreateInstance(If(NTSTrovaTipo("FRO__EVLETIX"), GetType(FRM__EVLETIX))), FRM__EVLETIX)
            If Not f.Init(oMenu, oFiltriTb, strDitta, strPrgZoom) Then Return
            If NTSMessaggi.Automatico Then
                If NTSZOOM.Scelte.Count > 0 Then
                    Dim c As String = NTSZOOM.Scelte.Dequeue()
                    Dim pos As Integer = -1
                    For i As Integer = 0 To f.dttZoom.Rows.Count - 1
                        If NTSCStr(f.dttZoom.Rows(i)(0)).Trim = c.Trim Then pos = i
                    Next
                    If pos < 0 Then Return
                    f.grvZoom.FocusedRowHandle = pos
                End If
                f.cmdSeleziona_Click(f.cmdSeleziona, EventArgs.Empty)
            Else
                ' The box the zoom was asked from has the focus again when it closes, as on the host's desktop.
                Dim prima As Control = Application.OpenForms.Cast(Of Form).Where(Function(x) x.ContainsFocus).Select(Function(x) x.ActiveControl).FirstOrDefault
                f.ShowDialog()
                If prima IsNot Nothing AndAlso Not prima.IsDisposed Then prima.Focus()
            End If
            bScelto = f.bScelto
        End Using
        If bScelto AndAlso edCtrl IsNot Nothing Then
            edCtrl.Text = NTSZOOM.strIn
            WriteTextDB(edCtrl)
        End If
    End Sub
End Class
