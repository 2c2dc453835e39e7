' Stand-in for the host's NTSSendKeys: sends keystrokes to the active window (after a wait in
' milliseconds), as the forms do to raise the host's help with {F1}.
Public Class NTSSendKeys
    Public Shared Sub SendWait(ByVal nAttesa As Integer, ByVal strKeys As String)
        If nAttesa > 0 Then Threading.Thread.Sleep(nAttesa)
        SendKeys.SendWait(strKeys)
    End Sub
End Class
