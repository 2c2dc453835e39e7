' Stand-in for the collection centre's instruments (devices, not rebuilt: a plain stand-in):
' - the scale a delivery is weighed on (part 028), on 127.0.0.1 at the port the program calls, 1800. Asked
'   STX "n" EOT (the net weight), it answers STX, "N", a blank, the weight in kg as 7 digits padded with
'   zeros, "kg", EOT;
' - the refractometer the grape's grade is read with (part 013), over HTTP at the address of the setting
'   SYTAVAN_RIFRATTOMETRO (default http://127.0.0.1:8098/): GET SugarVal answers the grade as the
'   Italian machines write it (18,5).
' What lies on them is the last value typed at the console ("peso 1250", "grado 18,5"), or set by a test.
' Start: mono bin/Strumenti.exe [kg [grado]] (waits), or Strumenti.Avvia() from a test (runs in the background).
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class Strumenti
    ''' <summary>The weight on the scale, kg.</summary>
    Public Shared Peso As Integer
    ''' <summary>The grade the refractometer reads.</summary>
    Public Shared Grado As Decimal
    Private Shared ReadOnly Italiano As New CultureInfo("it-IT")
    Private Shared oBilancia As TcpListener
    Private Shared oRifrattometro As HttpListener

    Public Shared ReadOnly Property IndirizzoRifrattometro As String
        Get
            Dim v As String = Environment.GetEnvironmentVariable("SYTAVAN_RIFRATTOMETRO")
            Return If(String.IsNullOrEmpty(v), "http://127.0.0.1:8098/", v)
        End Get
    End Property

    Public Shared Sub Main(ByVal args() As String)
        If args.Length > 0 Then Integer.TryParse(args(0), Peso)
        If args.Length > 1 Then Decimal.TryParse(args(1), NumberStyles.Number, Italiano, Grado)
        If Not Avvia() Then
            Console.Error.WriteLine("Strumenti: la porta 1800 o l'indirizzo " & IndirizzoRifrattometro & " non sono liberi")
            Environment.Exit(1)
        End If
        Console.WriteLine("Bilancia su 127.0.0.1:1800 (" & Peso & " kg), rifrattometro su " & IndirizzoRifrattometro & " (" & Grado.ToString(Italiano) & "): scrivere ""peso N"" o ""grado N"" per cambiarli")
        Dim riga As String = Console.ReadLine()
        While riga IsNot Nothing
            Dim parti() As String = riga.Trim.Split(" "c)
            If parti.Length = 2 AndAlso parti(0) = "peso" Then Integer.TryParse(parti(1), Peso)
            If parti.Length = 2 AndAlso parti(0) = "grado" Then Decimal.TryParse(parti(1), NumberStyles.Number, Italiano, Grado)
            riga = Console.ReadLine()
        End While
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Starts the instruments in the background (each that can); True when both listen (or already did).</summary>
    Public Shared Function Avvia() As Boolean
        Try
            If oBilancia Is Nothing Then
                Dim l As New TcpListener(IPAddress.Loopback, 1800)
                l.Start()
                oBilancia = l
                Dim t As New Thread(AddressOf Bilancia) With {.IsBackground = True}
                t.Start()
            End If
        Catch ex As Exception
        End Try
        Try
            If oRifrattometro Is Nothing Then
                Dim h As New HttpListener
                h.Prefixes.Add(IndirizzoRifrattometro)
                h.Start()
                oRifrattometro = h
                Dim t As New Thread(AddressOf Rifrattometro) With {.IsBackground = True}
                t.Start()
            End If
        Catch ex As Exception
        End Try
        Return oBilancia IsNot Nothing AndAlso oRifrattometro IsNot Nothing
    End Function

    Private Shared Sub Bilancia()
        While True
            Using c As TcpClient = oBilancia.AcceptTcpClient(), s As NetworkStream = c.GetStream()
                Dim comando(2) As Byte
                s.ReadTimeout = 2000
                Try
                    Dim n As Integer = 0
                    While n < 3
                        Dim letti As Integer = s.Read(comando, n, 3 - n)
                        If letti = 0 Then Exit While
                        n += letti
                    End While
                    If n = 3 AndAlso comando(0) = 2 AndAlso comando(1) = AscW("n"c) AndAlso comando(2) = 4 Then
                        Dim risposta() As Byte = Encoding.ASCII.GetBytes(Chr(2) & "N " & Math.Max(Peso, 0).ToString("0000000") & "kg" & Chr(4))
                        s.Write(risposta, 0, risposta.Length)
                        ' The caller closes first (so the port is free again at once for the next start).
                        s.Read(comando, 0, 1)
                    End If
                Catch ex As Exception
                End Try
            End Using
        End While
    End Sub

    Private Shared Sub Rifrattometro()
        While True
            Dim ctx As HttpListenerContext = oRifrattometro.GetContext()
            Dim corpo() As Byte = Encoding.ASCII.GetBytes(Grado.ToString(Italiano))
            If ctx.Request.Url.AbsolutePath.TrimEnd("/"c).EndsWith("/SugarVal", StringComparison.OrdinalIgnoreCase) Then
                ctx.Response.ContentType = "text/plain"
                ctx.Response.OutputStream.Write(corpo, 0, corpo.Length)
            Else
                ctx.Response.StatusCode = 404
            End If
            ctx.Response.Close()
        End While
    End Sub
End Class
