' Stand-in for the host's zoom (NTSZOOM): a list window over the table of the zoom's name (ZOOMTABLE)
' that returns the chosen code in strIn. It opens on the row of the code already given; Enter or a
' double click chooses, Esc leaves strIn as it was. In a test's automatic mode it takes that row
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
            Case 304 : Return "ZOOMTABVETT"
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

    Public Shared Function ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef Param As CLE__CLDP) As Boolean
        Dim dt As DataTable = Righe(strZoom, strDitta)
        Dim pos As Integer = 0
        For i As Integer = 0 To dt.Rows.Count - 1
            If NTSCStr(dt.Rows(i)(0)).Trim = strIn.Trim Then pos = i
        Next
        If NTSMessaggi.Automatico Then
            If Scelte.Count > 0 Then
                Dim c As String = Scelte.Dequeue()
                pos = -1
                For i As Integer = 0 To dt.Rows.Count - 1
                    If NTSCStr(dt.Rows(i)(0)).Trim = c.Trim Then pos = i
                Next
            End If
            If dt.Rows.Count = 0 OrElse pos < 0 Then Return False
            strIn = NTSCStr(dt.Rows(pos)(0))
            Return True
        End If
        Using f As New Form With {.Text = "Zoom " & strZoom, .Size = New System.Drawing.Size(480, 400), .StartPosition = FormStartPosition.CenterParent, .KeyPreview = True}
            Dim g As New DataGridView With {.Dock = DockStyle.Fill, .DataSource = dt, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
            f.Controls.Add(g)
            Dim scelto As Boolean = False
            Dim scegli As Action = Sub()
                                       If g.CurrentRow Is Nothing Then Return
                                       strIn = NTSCStr(g.CurrentRow.Cells(0).Value)
                                       scelto = True
                                       f.Close()
                                   End Sub
            AddHandler g.CellDoubleClick, Sub() scegli()
            AddHandler f.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Enter Then e.Handled = True : scegli()
                                      If e.KeyCode = Keys.Escape Then f.Close()
                                  End Sub
            AddHandler f.Shown, Sub()
                                    If pos < g.Rows.Count Then g.CurrentCell = g.Rows(pos).Cells(0)
                                End Sub
            f.ShowDialog()
            Return scelto
        End Using
    End Function
End Class
