Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.ServiceModel
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports SytaVan.VinoWS

''' <summary>
''' Client of the national wine registry (contract wsRegVinoInterService): reads a company's products and
''' wine vessels and the DOP/IGP names. Every call carries the login header SOAPAutenticazione. The
''' registry's own refusal comes back in the Output's Esito; a call that fails (no answer, fault) returns
''' False with the error text, which is also put in the Output's Esito.
''' The endpoint of the production and of the test environment are settings: SYTAVAN_SIAN_URL and
''' SYTAVAN_SIAN_URL_TEST.
''' </summary>
Public Class CLE15SIAN
    ''' <summary>
    ''' The SOAP 1.1 envelope namespace. Chiama writes Envelope, Header and Body under it with the
    ''' prefix s, and finds the answer's Body by it, so an answer in another envelope namespace has
    ''' no Body to read.
    ''' </summary>
    Private Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"
    ''' <summary>
    ''' These fields are set once by the constructor and read on every call: user and password go
    ''' into each login header, the CUAA goes to Operatore, the ICQRF code goes into the inputs, and
    ''' bReale picks the endpoint.
    ''' </summary>
    Protected strUtente As String
    Protected strPassword As String
    Protected strCuaa As String
    Protected strIcqrf As String
    Protected bReale As Boolean

    ''' <summary>
    ''' Nothing is checked here. Cuaa must not be Nothing, because Operatore trims it while the
    ''' request is built, before Chiama's Try, so that error reaches the caller.
    ''' </summary>
    Public Sub New(ByVal Utente As String, ByVal Password As String, ByVal Cuaa As String, ByVal Icqrf As String, ByVal Reale As Boolean)
        strUtente = Utente
        strPassword = Password
        strCuaa = Cuaa
        strIcqrf = Icqrf
        bReale = Reale
    End Sub

    ''' <summary>
    ''' The setting is read on each access, so a change takes effect on the next call. With Reale
    ''' False and SYTAVAN_SIAN_URL_TEST unset, the address is the local fallback ending in
    ''' /sian/test.
    ''' </summary>
    Public Overridable ReadOnly Property Url As String
        Get
            Dim strNome As String = If(bReale, "SYTAVAN_SIAN_URL", "SYTAVAN_SIAN_URL_TEST")
            Dim strUrl As String = Environment.GetEnvironmentVariable(strNome)
            If String.IsNullOrEmpty(strUrl) Then strUrl = "http://127.0.0.1:8096/sian/" & If(bReale, "reale", "test")
            Return strUrl
        End Get
    End Property

    ''' <summary>
    ''' Blank filters pass through Filtro and are sent as Nothing. Risultato must already hold an
    ''' object, because on failure only its Esito is set, with codice "-1" and the error text.
    ''' </summary>
    Public Overridable Function LeggiProdotti(ByVal CodCategoria As String, ByVal CodClassificazione As String, ByVal CodStatoFisico As String, ByRef Risultato As VisProdSiRPVOutput, ByRef Errore As String) As Boolean
        Dim req As New VisProdSiRPVRequest With {.SOAPAutenticazione = Autenticazione("VisProdSiRPV"),
            .VisProdSiRPVInput = New VisProdSiRPVInput With {.CodOper = Operatore(), .CodiceIcqrf = Filtro(strIcqrf),
                .CodCategoria = Filtro(CodCategoria), .CodClassificazione = Filtro(CodClassificazione), .CodStatoFisico = Filtro(CodStatoFisico)}}
        Dim ris As VisProdSiRPVResponse = Chiama(Of VisProdSiRPVResponse)(req, Errore)
        If ris Is Nothing Then
            Risultato.Esito = New Response With {.codice = "-1", .messaggio = Errore}
            Return False
        End If
        ' On success the caller's object is replaced by the answer's Output, so a refusal by the
        ' registry arrives in that Output's own Esito while the method still returns True.
        Risultato = ris.VisProdSiRPVOutput
        Return True
    End Function

    Public Overridable Function LeggiVasiVinari(ByRef Risultato As VisVasiSiRPVOutput, ByRef Errore As String) As Boolean
        Dim req As New VisVasiSiRPVRequest With {.SOAPAutenticazione = Autenticazione("VisVasiSiRPV"),
            .VisVasiSiRPVInput = New VisVasiSiRPVInput With {.CodOper = Operatore(), .CodiceIcqrf = Filtro(strIcqrf)}}
        Dim ris As VisVasiSiRPVResponse = Chiama(Of VisVasiSiRPVResponse)(req, Errore)
        If ris Is Nothing Then
            Risultato.Esito = New Response With {.codice = "-1", .messaggio = Errore}
            Return False
        End If
        Risultato = ris.VisVasiSiRPVOutput
        Return True
    End Function

    ''' <summary>
    ''' No CodOper or ICQRF code is set here: the input is sent empty, and only the login header
    ''' names the service.
    ''' </summary>
    Public Overridable Function LeggiCodiciDopIgp(ByRef Risultato As VisDopIgpSiRPVOutput, ByRef Errore As String) As Boolean
        Dim req As New VisDopIgpSiRPVRequest With {.SOAPAutenticazione = Autenticazione("VisDopIgpSiRPV"), .VisDopIgpSiRPVInput = New VisDopIgpSiRPVInput}
        Dim ris As VisDopIgpSiRPVResponse = Chiama(Of VisDopIgpSiRPVResponse)(req, Errore)
        If ris Is Nothing Then
            Risultato.Esito = New Response With {.codice = "-1", .messaggio = Errore}
            Return False
        End If
        Risultato = ris.VisDopIgpSiRPVOutput
        Return True
    End Function

    ''' <summary>
    ''' One SOAP 1.1 call of the contract: the request's MessageHeader and MessageBodyMember fields are
    ''' written with XmlSerializer under their names and namespaces, and the answer's body fills the
    ''' response's MessageBodyMember fields. (Mono's WCF client writes message contracts with the wrong
    ''' serializer, so the contract's messages are sent by hand.) Nothing comes back when the call fails.
    ''' </summary>
    Protected Overridable Function Chiama(Of T As {Class, New})(ByVal Richiesta As Object, ByRef Errore As String) As T
        Try
            ' Errore is cleared first, so a successful call leaves no text from an earlier failure
            ' in the caller's variable.
            Errore = ""
            Dim sb As New StringBuilder
            ' Writing into a StringBuilder, the writer would declare UTF-16, which would
            ' contradict the UTF-8 bytes and the charset sent below, so the declaration is left
            ' out.
            Using xw As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                xw.WriteStartElement("s", "Envelope", NS_SOAP)
                xw.WriteStartElement("s", "Header", NS_SOAP)
                ' GetFields returns only public fields, so each header and body member must stay a
                ' public field carrying its attribute. An attribute without a Name falls back to
                ' the field's name.
                For Each f As FieldInfo In Richiesta.GetType().GetFields()
                    Dim h As MessageHeaderAttribute = f.GetCustomAttribute(Of MessageHeaderAttribute)()
                    If h IsNot Nothing Then Serializzatore(f, If(h.Name, f.Name), h.Namespace).Serialize(xw, f.GetValue(Richiesta))
                Next
                xw.WriteEndElement()
                xw.WriteStartElement("s", "Body", NS_SOAP)
                For Each f As FieldInfo In Richiesta.GetType().GetFields()
                    Dim b As MessageBodyMemberAttribute = f.GetCustomAttribute(Of MessageBodyMemberAttribute)()
                    If b IsNot Nothing Then Serializzatore(f, If(b.Name, f.Name), b.Namespace).Serialize(xw, f.GetValue(Richiesta))
                Next
                xw.WriteEndElement()
                xw.WriteEndElement()
            End Using
            Dim req As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "text/xml; charset=utf-8"
            req.Headers.Add("SOAPAction", """""")
            Dim buf As Byte() = Encoding.UTF8.GetBytes(sb.ToString())
            Using st As Stream = req.GetRequestStream()
                st.Write(buf, 0, buf.Length)
            End Using
            Dim doc As New XmlDocument
            Try
                Using resp As WebResponse = req.GetResponse()
                    doc.Load(resp.GetResponseStream())
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing AndAlso CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.InternalServerError
                ' A SOAP fault: its text is the error.
                Dim strFault As String = Nothing
                ' Reading the fault can itself fail; in that case the WebException's own message
                ' is used instead.
                Try
                    doc.Load(ex.Response.GetResponseStream())
                    ' In SOAP 1.1 faultstring is an unqualified element, so this XPath without a
                    ' namespace matches it.
                    strFault = doc.SelectSingleNode("//faultstring")?.InnerText
                Catch
                End Try
                Throw New Exception(If(strFault, ex.Message))
            End Try
            ' A reply without a Body in NS_SOAP leaves corpo Nothing. When T has a body member,
            ' the lookup below then throws, and the outer Catch turns that into the error text.
            Dim corpo As XmlElement = doc.DocumentElement.Item("Body", NS_SOAP)
            Dim ris As New T
            For Each f As FieldInfo In GetType(T).GetFields()
                Dim b As MessageBodyMemberAttribute = f.GetCustomAttribute(Of MessageBodyMemberAttribute)()
                ' Each body field is matched by local name and namespace. An element the answer
                ' lacks leaves its field Nothing, while the call still returns an object.
                Dim el As XmlElement = If(b Is Nothing, Nothing, corpo.Item(If(b.Name, f.Name), b.Namespace))
                If el IsNot Nothing Then f.SetValue(ris, Serializzatore(f, el.LocalName, b.Namespace).Deserialize(New XmlNodeReader(el)))
            Next
            Return ris
        Catch ex As Exception
            Errore = ex.Message
            Return Nothing
        End Try
    End Function

    Private Shared Function Serializzatore(ByVal f As FieldInfo, ByVal strNome As String, ByVal strNs As String) As XmlSerializer
        Return New XmlSerializer(f.FieldType, New XmlRootAttribute(strNome) With {.Namespace = strNs})
    End Function

    Protected Function Autenticazione(ByVal NomeServizio As String) As SOAPAutenticazione
        Return New SOAPAutenticazione With {.username = strUtente, .password = strPassword, .nomeServizio = NomeServizio}
    End Function

    ''' <summary>The company's CUAA: 16 characters are a person's tax code, otherwise a legal entity's.</summary>
    Protected Function Operatore() As CUAA
        ' After trimming, 16 characters choose PersonaFisica, and any other length, such as 11,
        ' chooses PersonaGiuridica. Item keeps the untrimmed value.
        Return New CUAA With {.Item = strCuaa, .ItemElementName = If(strCuaa.Trim.Length = 16, ItemChoiceType.PersonaFisica, ItemChoiceType.PersonaGiuridica)}
    End Function

    Private Shared Function Filtro(ByVal strValore As String) As String
        ' Nothing, empty and whitespace-only values all become Nothing; any other value passes
        ' unchanged and untrimmed.
        Return If(String.IsNullOrWhiteSpace(strValore), Nothing, strValore)
    End Function
End Class
