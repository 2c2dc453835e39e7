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

    ''' <summary>
    ''' An entity with no form (Menu.exe CLE15HHIT METHOD [ARGS]) runs as its form would run it: created as
    ''' NTSIstanziaDll creates "BE15HHIT", Init on its table (TAB + the entity's last letters), Apri of the
    ''' company, METHOD with ARGS, Salva; then its messages and the table's rows are printed.
    ''' </summary>
    Public Sub EseguiEntita(ByVal strClasse As String, ByVal strMetodo As String, ByVal args() As String)
        NTSMessaggi.Automatico = True
        Dim o As Object = Nothing, strErr As String = "", ds As New DataSet
        Dim strTabella As String = "TAB" & strClasse.Substring(5).ToUpper
        If Not NTSIstanziaDll(oMenu.App.ServerDir, oMenu.App.NetDir, "BE" & strClasse.Substring(3), "BE" & strClasse.Substring(3), o, strErr) Then
            Console.Error.WriteLine(strErr)
            Return
        End If
        Dim ent As CLE__BASE = CType(o, CLE__BASE)
        AddHandler ent.RemoteEvent, Sub(s As Object, ByRef e As NTSEventArgs) If e.TipoEvento = "" Then NTSMessaggi.Mostrati.Add(e.Message)
        ent.Init(oMenu.App, Nothing, oMenu, strTabella, False, "", "")
        If ent.Apri(oMenu.App.Ditta, ds) Then
            CallByName(ent, strMetodo, CallType.Method, args.Cast(Of Object).ToArray)
            ent.Salva(False)
            ent.Apri(oMenu.App.Ditta, ds)
        End If
        For Each m As String In NTSMessaggi.Mostrati
            Console.WriteLine(m)
        Next
        If Not ds.Tables.Contains(strTabella) Then Return
        Dim dt As DataTable = ds.Tables(strTabella)
        Console.WriteLine(String.Join(vbTab, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        For Each r As DataRow In dt.Rows
            Console.WriteLine(String.Join(vbTab, r.ItemArray.Select(Function(v) NTSCStr(v))))
        Next
    End Sub

    <STAThread>
    Public Sub Main(ByVal args As String())
        ImpostaCultura()
        Application.EnableVisualStyles()
        oMenu = New CLE__MENU(New CLE__APP)
        If args.Length > 1 AndAlso args(0).StartsWith("CLE", StringComparison.OrdinalIgnoreCase) Then
            EseguiEntita(args(0), args(1), args.Skip(2).ToArray)
            Return
        End If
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
