' Stand-in for the EU excise register's public SEED page (seed_list.jsp), which this machine cannot
' reach. An HttpListener on 127.0.0.1 (setting SYTAVAN_SEED, default http://127.0.0.1:8097/seed/) answers
' GET <prefix>seed_list.jsp?Excnr=<excise number>: an HTML page with the operator's row when the number
' is in the store, else a page that begins "Nessuna". The store is a text file, one operator a line
' (number;name;address), setting SYTAVAN_SEED_DATI, default <SYTAVAN_DIR>/seed.txt, filled from the sample
' seed.txt when missing and read again on every call. The parts reach it through SYTAVAN_SEED_URL.
' Start: mono bin/Seed.exe (waits), or RegistroSeed.Avvia() from a test (runs in the background).
Imports System.IO
Imports System.Net
Imports System.Threading

Public Class RegistroSeed
    Private Shared oListener As HttpListener

    Private Shared Function Impostazione(ByVal nome As String, ByVal predefinito As String) As String
        Dim v As String = Environment.GetEnvironmentVariable(nome)
        Return If(String.IsNullOrEmpty(v), predefinito, v)
    End Function

    Public Shared ReadOnly Property Prefisso As String
        Get
            Return Impostazione("SYTAVAN_SEED", "http://127.0.0.1:8097/seed/")
        End Get
    End Property

    ''' <summary>The store's file; created from the sample seed.txt (built into the program) when missing.</summary>
    Public Shared ReadOnly Property FileDati As String
        Get
            Dim strFile As String = Impostazione("SYTAVAN_SEED_DATI", Path.Combine(Impostazione("SYTAVAN_DIR", Path.Combine(Path.GetTempPath, "sytavan")), "seed.txt"))
            If Not File.Exists(strFile) Then
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(strFile)))
                Using r As Stream = GetType(RegistroSeed).Assembly.GetManifestResourceStream("seed.txt"), w As Stream = File.Create(strFile)
                    r.CopyTo(w)
                End Using
            End If
            Return strFile
        End Get
    End Property

    Public Shared Sub Main()
        If Not Avvia() Then
            Console.Error.WriteLine("Seed: " & Prefisso & " is already in use")
            Environment.Exit(1)
        End If
        Console.WriteLine("Seed: excise register stand-in on " & Prefisso & ", store " & FileDati)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Starts the page in the background; False when its address is already served.</summary>
    Public Shared Function Avvia() As Boolean
        SyncLock GetType(RegistroSeed)
            If oListener IsNot Nothing Then Return True
            Dim l As New HttpListener
            l.Prefixes.Add(Prefisso)
            Try
                l.Start()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is Sockets.SocketException
                Return False
            End Try
            oListener = l
            Dim t As New Thread(AddressOf Ascolta) With {.IsBackground = True}
            t.Start()
            Return True
        End SyncLock
    End Function

    Private Shared Sub Ascolta()
        While oListener.IsListening
            Dim ctx As HttpListenerContext = oListener.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Servi(ctx))
        End While
    End Sub

    Private Shared Sub Servi(ByVal ctx As HttpListenerContext)
        Dim strNumero As String = If(ctx.Request.QueryString("Excnr"), "").Trim.ToUpperInvariant
        Dim riga As String() = File.ReadAllLines(FileDati).Select(Function(l) l.Split(";"c)).FirstOrDefault(Function(c) c.Length >= 3 AndAlso c(0).Trim.ToUpperInvariant = strNumero AndAlso strNumero <> "")
        Dim e As Func(Of String, String) = AddressOf WebUtility.HtmlEncode
        Dim strCorpo As String
        If riga Is Nothing Then
            strCorpo = "Nessuna autorizzazione valida trovata per il numero di accisa " & e(strNumero) & "<br>" & vbCrLf & "<a href=""seed_list.jsp"">back to the begin</a>"
        Else
            strCorpo = "<h2>Risultati della ricerca</h2>" & vbCrLf & "<table>" & vbCrLf & "<tr><th>Numero di accisa</th><th>Nome</th><th>Indirizzo</th></tr>" & vbCrLf &
                "<tr><td>" & e(riga(0).Trim) & "</td><td>" & e(riga(1).Trim) & "</td><td>" & e(riga(2).Trim) & "</td></tr>" & vbCrLf & "</table>" & vbCrLf & "<a href=""seed_list.jsp"">back to the begin</a>"
        End If
        Dim buf As Byte() = Text.Encoding.UTF8.GetBytes("<html>" & vbCrLf & "<head><title>SEED</title></head>" & vbCrLf & "<body>" & vbCrLf & strCorpo & vbCrLf & "</body>" & vbCrLf & "</html>")
        ctx.Response.ContentType = "text/html; charset=utf-8"
        ctx.Response.ContentLength64 = buf.Length
        ctx.Response.OutputStream.Write(buf, 0, buf.Length)
        ctx.Response.Close()
    End Sub
End Class
