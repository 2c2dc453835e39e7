' Stand-in for the host's NTSSendKeys: gives keystrokes to the focused control of the active form, as if
' typed, after a wait in milliseconds. A key in braces ({F1} ...) goes through the form's key handling
' (its shortcuts; the host's help on F1 is not to be had), since Mono's SendKeys types such keys as text.
Public Class NTSSendKeys
    Public Shared Sub SendWait(ByVal nAttesa As Integer, ByVal strKeys As String)
        If nAttesa > 0 Then Threading.Thread.Sleep(nAttesa)
        Dim k As Keys
        If Not (strKeys.StartsWith("{") AndAlso strKeys.EndsWith("}") AndAlso [Enum].TryParse(strKeys.Trim("{"c, "}"c), True, k)) Then
            SendKeys.SendWait(strKeys)
            Return
        End If
        Dim c As Control = Form.ActiveForm
        While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
            c = CType(c, ContainerControl).ActiveControl
        End While
        If c Is Nothing Then Return
        Dim m As Message = Message.Create(c.Handle, &H100, New IntPtr(k), IntPtr.Zero)
        c.PreProcessControlMessage(m)
    End Sub
End Class
