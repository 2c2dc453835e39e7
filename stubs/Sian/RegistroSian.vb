' Stand-in for the national wine registry's SOAP service (wsRegVinoInterService), which cannot be had.
' An HttpListener on 127.0.0.1 (setting SYTAVAN_SIAN, default http://127.0.0.1:8096/sian/) answers SOAP 1.1
' calls of VisProdSiRPV, VisVasiSiRPV and VisDopIgpSiRPV under <prefix>reale/ and <prefix>test/ (the
' production and the test environment). Each call is checked against the SOAPAutenticazione header and
' answered from the store: an XML file (setting SYTAVAN_SIAN_DATI, default <temp>/sytavan/sian.xml, filled
' from the sample registro.xml when missing) read again on every call, so a test or a try can change it at any time.
' Start: mono bin/Sian.exe (waits), or RegistroSian.Avvia() from a test (runs in the background).
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization
Imports SytaVan.ComunicazioniWS
Imports SytaVan.VinoWS

''' <summary>
''' Requests flow from Ascolta, which hands each received context to the thread pool, into Servi: it
''' finds the body element, takes the username and password from the authentication header and the
''' environment from the last path segment, and matches them against an utente element of the store.
''' A failed match, or an unknown company (Azienda sets the Esito through ByRef and returns Nothing
''' once one exists), leaves the result lists empty but still returns that Esito. Filtro makes an
''' empty or missing request field match every value. Leggi and Scrivi bind the body with
''' XmlSerializer under a root named after the element, swapping Input for Output on the reply, and
''' an exception raised while building the reply becomes a 500 SOAP Fault. Avvia starts at most one
''' listener, under a lock.
''' </summary>
Public Class RegistroSian
    Public Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Public Const NS_AUT As String = "http://cooperazione.sian.it/schema/SoapAutenticazione"
    Public Const NS_MRGA As String = "http://cooperazione.sian.it/schema/wsmrga/"
    Private Shared oListener As HttpListener

    Private Shared Function Impostazione(ByVal nome As String, ByVal predefinito As String) As String
        Dim v As String = Environment.GetEnvironmentVariable(nome)
        Return If(String.IsNullOrEmpty(v), predefinito, v)
    End Function

    Public Shared ReadOnly Property Prefisso As String
        Get
            Return Impostazione("SYTAVAN_SIAN", "http://127.0.0.1:8096/sian/")
        End Get
    End Property

    ''' <summary>The store's file; created from the sample registro.xml (built into the program) when missing.</summary>
    Public Shared ReadOnly Property FileDati As String
        Get
            Dim strFile As String = Impostazione("SYTAVAN_SIAN_DATI", Path.Combine(Impostazione("SYTAVAN_DIR", Path.Combine(Path.GetTempPath, "sytavan")), "sian.xml"))
            If Not File.Exists(strFile) Then
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(strFile)))
                Using r As Stream = GetType(RegistroSian).Assembly.GetManifestResourceStream("registro.xml"), w As Stream = File.Create(strFile)
                    r.CopyTo(w)
                End Using
            End If
            Return strFile
        End Get
    End Property

    Public Shared Sub Main()
        If Not Avvia() Then
            Console.Error.WriteLine("Sian: " & Prefisso & " is already in use")
            Environment.Exit(1)
        End If
        Console.WriteLine("Sian: registry stand-in on " & Prefisso & ", store " & FileDati)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Starts the service in the background; False when its address is already served.</summary>
    Public Shared Function Avvia() As Boolean
        SyncLock GetType(RegistroSian)
            If oListener IsNot Nothing Then Return True
            Dim l As New HttpListener
            l.Prefixes.Add(Prefisso)
            Try
                l.Start()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is Sockets.SocketException
                ' Mono throws the socket's error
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
        Dim nStato As Integer = 200
        Dim strRisposta As String
        Try
            Dim doc As New XmlDocument
            doc.Load(ctx.Request.InputStream)
            Dim ns As New XmlNamespaceManager(doc.NameTable)
            ns.AddNamespace("s", NS_SOAP)
            ns.AddNamespace("a", NS_AUT)
            Dim corpo As XmlElement = CType(doc.SelectSingleNode("/s:Envelope/s:Body/*", ns), XmlElement)
            If corpo Is Nothing OrElse corpo.NamespaceURI <> NS_MRGA Then Throw New InvalidOperationException("richiesta non riconosciuta")
            Dim strUtente As String = If(doc.SelectSingleNode("/s:Envelope/s:Header/a:SOAPAutenticazione/username", ns)?.InnerText, "")
            Dim strPassword As String = If(doc.SelectSingleNode("/s:Envelope/s:Header/a:SOAPAutenticazione/password", ns)?.InnerText, "")
            Dim strAmbiente As String = ctx.Request.Url.AbsolutePath.TrimEnd("/"c).Split("/"c).Last().ToLowerInvariant()
            Dim registro As XDocument = XDocument.Load(FileDati)
            Dim bUtente As Boolean = registro.Root.Elements("utente").Any(Function(u) CStr(u.@ambiente) = strAmbiente AndAlso CStr(u.@username) = strUtente AndAlso CStr(u.@password) = strPassword)
            Dim esito As Response = Nothing
            If Not bUtente Then esito = New Response With {.codice = "AUT001", .messaggio = "Utente o password non validi"}
            Dim risposta As Object
            Select Case corpo.LocalName
                Case "VisProdSiRPVInput"
                    Dim inp As VisProdSiRPVInput = Leggi(Of VisProdSiRPVInput)(corpo)
                    Dim az As XElement = Azienda(registro, inp.CodOper, inp.CodiceIcqrf, esito)
                    Dim prodotti = If(az?.Elements("prodotto"), Enumerable.Empty(Of XElement)).Where(Function(p) (inp.CodiceProdotto Is Nothing OrElse CStr(p.@codprimario) = inp.CodiceProdotto.CodPrimario) _
                        AndAlso Filtro(inp.CodCategoria, p.@categoria) AndAlso Filtro(inp.CodClassificazione, p.@classificazione) AndAlso Filtro(inp.CodStatoFisico, p.@statofisico))
                    risposta = New VisProdSiRPVOutput With {.Esito = esito, .ProdCatalogo = prodotti.Select(Function(p) New VisProdSiRPVOutputProdCatalogo With {
                        .CodiceProdotto = New CodiceProdotto With {.CodPrimario = p.@codprimario, .CodSecondario = p.@codsecondario},
                        .Designazione = New ProdottoCatalogo With {.CodCategoria = p.@categoria, .CodClassificazione = p.@classificazione, .CodStatoFisico = p.@statofisico, .CodDopIgp = p.@dopigp}}).ToArray()}
                Case "VisVasiSiRPVInput"
                    Dim inp As VisVasiSiRPVInput = Leggi(Of VisVasiSiRPVInput)(corpo)
                    Dim az As XElement = Azienda(registro, inp.CodOper, inp.CodiceIcqrf, esito)
                    Dim vasi = If(az?.Elements("vaso"), Enumerable.Empty(Of XElement)).Where(Function(v) Filtro(inp.CodVaso, v.@codice))
                    risposta = New VisVasiSiRPVOutput With {.codOper = inp.CodOper, .Esito = esito, .DettaglioVasi = vasi.Select(Function(v) New VasoVinario With {.CodVaso = v.@codice}).ToArray()}
                Case "VisDopIgpSiRPVInput"
                    Dim inp As VisDopIgpSiRPVInput = Leggi(Of VisDopIgpSiRPVInput)(corpo)
                    Dim nomi = If(esito IsNot Nothing, Enumerable.Empty(Of XElement), registro.Root.Elements("dopigp")).Where(Function(d) Filtro(inp.CodDopIgp, d.@codice) _
                        AndAlso (String.IsNullOrEmpty(inp.DescrDopIgp) OrElse CStr(d.@descrizione).IndexOf(inp.DescrDopIgp, StringComparison.OrdinalIgnoreCase) >= 0))
                    risposta = New VisDopIgpSiRPVOutput With {.Esito = esito, .ListaDopIgp = nomi.Select(Function(d) New ListaDopIgp With {
                        .CodDopIgp = d.@codice, .Descrizione = d.@descrizione, .TipologiaVino = d.@tipologia, .CodPregresso = d.@pregresso}).ToArray()}
                Case Else
                    Throw New InvalidOperationException("operazione non gestita: " & corpo.LocalName)
            End Select
            strRisposta = Busta(Scrivi(risposta, corpo.LocalName.Replace("Input", "Output")))
        Catch ex As Exception
            nStato = 500
            strRisposta = Busta("<s:Fault><faultcode>s:Client</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></s:Fault>")
        End Try
        Dim buf As Byte() = Text.Encoding.UTF8.GetBytes(strRisposta)
        ctx.Response.StatusCode = nStato
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.OutputStream.Write(buf, 0, buf.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>The company of the CUAA (and of the ICQRF office when given); an Esito when the user was
    ''' accepted but the registry has no such company.</summary>
    Private Shared Function Azienda(ByVal registro As XDocument, ByVal cuaa As CUAA, ByVal strIcqrf As String, ByRef esito As Response) As XElement
        If esito IsNot Nothing Then Return Nothing
        Dim strCuaa As String = If(cuaa?.Item, "")
        Dim az As XElement = registro.Root.Elements("azienda").FirstOrDefault(Function(a) CStr(a.@cuaa) = strCuaa AndAlso Filtro(strIcqrf, a.@icqrf))
        If az Is Nothing Then esito = New Response With {.codice = "AZI001", .messaggio = "CUAA " & strCuaa & " non presente nel registro"}
        Return az
    End Function

    Private Shared Function Filtro(ByVal strRichiesto As String, ByVal strValore As String) As Boolean
        Return String.IsNullOrEmpty(strRichiesto) OrElse strRichiesto = strValore
    End Function

    Private Shared Function Leggi(Of T)(ByVal el As XmlElement) As T
        Return CType(New XmlSerializer(GetType(T), New XmlRootAttribute(el.LocalName) With {.Namespace = NS_MRGA}).Deserialize(New XmlNodeReader(el)), T)
    End Function

    Private Shared Function Scrivi(ByVal o As Object, ByVal strNome As String) As String
        Dim sw As New StringWriter
        Using xw As XmlWriter = XmlWriter.Create(sw, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            Dim ser As New XmlSerializer(o.GetType(), New XmlRootAttribute(strNome) With {.Namespace = NS_MRGA})
            ser.Serialize(xw, o)
        End Using
        Return sw.ToString()
    End Function

    Private Shared Function Busta(ByVal strCorpo As String) As String
        Return "<s:Envelope xmlns:s=""" & NS_SOAP & """><s:Body>" & strCorpo & "</s:Body></s:Envelope>"
    End Function
End Class
