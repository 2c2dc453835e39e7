' Stand-in for the host's message boxes: every message and question of the host and the parts goes
' through here. A test may set Automatico: messages are then kept in Mostrati instead of shown, and
' questions take the answers queued in Risposte (Yes when none is queued).
Public Class NTSMessaggi
    Public Shared Automatico As Boolean = False
    Public Shared ReadOnly Risposte As New Queue(Of DialogResult)
    Public Shared ReadOnly Mostrati As New List(Of String)
    ''' <summary>In automatic mode, the texts typed in the input boxes (InputBoxNew); the default when none is queued.</summary>
    Public Shared ReadOnly Testi As New Queue(Of String)

    Public Shared Function Mostra(ByVal testo As String, ByVal pulsanti As MessageBoxButtons, ByVal icona As MessageBoxIcon, ByVal predefinito As MessageBoxDefaultButton) As DialogResult
        If Automatico Then
            Mostrati.Add(testo)
            If pulsanti = MessageBoxButtons.OK Then Return DialogResult.OK
            If Risposte.Count > 0 Then Return Risposte.Dequeue()
            Return DialogResult.Yes
        End If
        ' The box that had the focus has it again when the message closes (no window manager gives it back under Mono).
        Dim prima As Control = Application.OpenForms.Cast(Of Form).Where(Function(x) x.ContainsFocus).Select(Function(x) x.ActiveControl).FirstOrDefault
        Dim r As DialogResult = MessageBox.Show(testo, "SytaVan", pulsanti, icona, predefinito)
        If prima IsNot Nothing AndAlso Not prima.IsDisposed Then prima.BeginInvoke(Sub() prima.Focus())
        Return r
    End Function
End Class
