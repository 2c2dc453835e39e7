' Stand-in for the host's input dialog InputBoxNew: a prompt, a text box with its default, OK and
' Annulla. It returns the text typed ("" on Annulla). In a test's automatic mode (NTSMessaggi) the
' prompt is kept and the text comes from NTSMessaggi.Testi.
Public Class InputBoxNew
    ''' <summary>Asks a text; strTipo is the kind of value the caller expects ("D" a date, "N" a number, "S" text).</summary>
    Public Function InputBoxNew(ByVal strPrompt As String, ByVal strTitolo As String, ByVal strDefault As String, ByVal strTipo As String) As String
        If NTSMessaggi.Automatico Then
            NTSMessaggi.Mostrati.Add(strPrompt)
            Return If(NTSMessaggi.Testi.Count > 0, NTSMessaggi.Testi.Dequeue(), strDefault)
        End If
        Using f As New Form With {.Text = strTitolo, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                  .ClientSize = New Size(420, 110), .MaximizeBox = False, .MinimizeBox = False}
            Dim lb As New Label With {.Text = strPrompt, .Location = New Point(10, 10), .Size = New Size(400, 30)}
            Dim ed As New TextBox With {.Text = strDefault, .Location = New Point(10, 44), .Width = 400}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(250, 76)}
            Dim annulla As New Button With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Location = New Point(335, 76)}
            f.Controls.AddRange(New Control() {lb, ed, ok, annulla})
            f.AcceptButton = ok
            f.CancelButton = annulla
            If f.ShowDialog() <> DialogResult.OK Then Return ""
            Return ed.Text
        End Using
    End Function
End Class
