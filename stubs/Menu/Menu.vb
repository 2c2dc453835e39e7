' Stand-in for the host's menu, the program's start. It creates the application and menu objects from
' the settings, and either opens the form named on the command line (Menu.exe CLASS [PARAM]) or shows
' the list of every part's forms (FRM*, FRO*) and opens the one chosen, as the host does.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading

Public Module Menu
    Public oMenu As CLE__MENU

    ''' <summary>The forms of the part assemblies, by class name.</summary>
    Public Function FormDelleParti() As List(Of String)
        NTSTrovaTipo("FRM__CHIL")
        Dim nomi As New List(Of String)
        For Each a As Assembly In AppDomain.CurrentDomain.GetAssemblies
            If Not a.GetName.Name.EndsWith("_SytaVan") Then Continue For
            For Each t As Type In a.GetTypes
                If GetType(Form).IsAssignableFrom(t) AndAlso (t.Name.StartsWith("FRM") OrElse t.Name.StartsWith("FRO")) Then nomi.Add(t.Name)
            Next
        Next
        nomi.Sort()
        Return nomi
    End Function

    Public Sub ImpostaCultura()
        Dim it As New CultureInfo("it-IT")
        Thread.CurrentThread.CurrentCulture = it
        Thread.CurrentThread.CurrentUICulture = it
        CultureInfo.DefaultThreadCurrentCulture = it
        CultureInfo.DefaultThreadCurrentUICulture = it
    End Sub

    <STAThread>
    Public Sub Main(ByVal args As String())
        ImpostaCultura()
        Application.EnableVisualStyles()
        oMenu = New CLE__MENU(New CLE__APP)
        If args.Length > 0 Then
            Dim f As Form = oMenu.ApriForm(args(0), "", New CLE__CLDP With {.strParam = If(args.Length > 1, args(1), "")})
            If f IsNot Nothing Then Application.Run(f)
            Return
        End If
        Dim m As New Form With {.Text = "SytaVan - " & oMenu.App.Ditta, .Size = New System.Drawing.Size(360, 520)}
        Dim l As New ListBox With {.Dock = DockStyle.Fill}
        l.Items.AddRange(FormDelleParti().ToArray)
        Dim apri As Action = Sub()
                                 If l.SelectedItem Is Nothing Then Return
                                 Dim f As Form = oMenu.ApriForm(CStr(l.SelectedItem), "")
                                 If f IsNot Nothing Then f.Show()
                             End Sub
        AddHandler l.DoubleClick, Sub() apri()
        AddHandler l.KeyDown, Sub(s, e)
                                  If e.KeyCode = Keys.Enter Then apri()
                              End Sub
        m.Controls.Add(l)
        Application.Run(m)
    End Sub
End Module
