' Uploads one local file over FTP and blocks until the transfer ends, using the asynchronous
' FtpWebRequest calls underneath. InviaFile builds the target URI and an FtpState holding the
' request, the file path and an unsignalled event, then starts BeginGetRequestStream.
' EndGetStreamCallback writes the whole file to the request stream and starts BeginGetResponse.
' EndGetResponseCallback stores the response and its status. Each callback's failure path stores
' the exception and sets the event, and InviaFile waits on that event before returning either the
' response or Nothing.
Imports System.Threading
Imports System.Net


''' <summary>
''' Classe di Appoggio.
''' <br>Sfrutta il Passaggio per Riferimento di una Classe.</br>
''' </summary>
''' <remarks></remarks>
Public Class FtpState
    ''' <summary>
    ''' Created unsignalled; it is the only signal back to the waiting caller, so every path that
    ''' ends the upload must Set it, because WaitOne in InviaFile has no timeout.
    ''' </summary>
    Private wait As ManualResetEvent
    Private mRequest As FtpWebRequest
    Private mFileName As String
    ''' <summary>
    ''' Nothing means success; either callback fills it on failure and InviaFile checks it after the
    ''' wait.
    ''' </summary>
    Private mOperationException As Exception = Nothing
    ''' <summary>
    ''' Close has already been called on the response when it is stored here, so its status values
    ''' are what remain useful.
    ''' </summary>
    Private mRisposta As FtpWebResponse
    Private status As String

    Public Sub New()
        wait = New ManualResetEvent(False)
    End Sub
    Public ReadOnly Property OperationComplete() As ManualResetEvent
        Get

            Return wait

        End Get

    End Property


    Property Request() As FtpWebRequest
        Get
            Return mRequest
        End Get
        Set(ByVal value As FtpWebRequest)
            mRequest = value
        End Set
    End Property

    Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal value As String)
            mFileName = value
        End Set
    End Property

    Property OperationException() As Exception
        Get
            Return mOperationException
        End Get
        Set(ByVal value As Exception)
            mOperationException = value
        End Set
    End Property

    Property StatusDescription() As String
        Get
            Return status
        End Get
        Set(ByVal value As String)
            status = value
        End Set
    End Property

    Property Risposta() As FtpWebResponse
        Get
            Return mRisposta
        End Get
        Set(ByVal value As FtpWebResponse)
            mRisposta = value
        End Set
    End Property

    Public Shared Function InviaFile(ByVal sito As String, ByVal file As String, ByVal userName As String, ByVal password As String, ByVal UploadDirectory As String) As FtpWebResponse

        Dim fname = New System.IO.FileInfo(file).Name
        Dim u = New Uri(String.Format("{0}{1}/{2}", sito, UploadDirectory, fname))
        Console.WriteLine(String.Format("{0} {1}", u.AbsoluteUri, userName))
        Dim state = New FtpState
        Dim Request = CType(FtpWebRequest.Create(u), FtpWebRequest)
        Request.Method = WebRequestMethods.Ftp.UploadFile
        Request.Credentials = New NetworkCredential(userName, password)
        state.Request = Request
        state.FileName = file
        Dim operationDone As ManualResetEvent = state.OperationComplete

        ' The rest of the upload runs in the callbacks, which get this same state object back
        ' through AsyncState.
        Request.BeginGetRequestStream(New AsyncCallback(AddressOf EndGetStreamCallback), state)


        ' Blocks the calling thread until one of the callbacks sets the event.
        operationDone.WaitOne()
        ' Setting the event is the last thing each callback does with it, so it can be closed once
        ' the wait returns.
        operationDone.Close()
        ' Errors are logged and turned into a Nothing result instead of being thrown, so callers
        ' must test the result for Nothing.
        If (Not (state.OperationException Is Nothing)) Then
            Console.WriteLine(String.Format("{0} Errore: {1} Stack: {2}", Date.Now.ToString, state.OperationException.Message, state.OperationException.StackTrace))
            Return Nothing
        Else
            Return state.Risposta
        End If

    End Function


    Private Shared Sub EndGetStreamCallback(ByVal ar As IAsyncResult)
        Dim state = CType(ar.AsyncState, FtpState)
        Dim requestStream As System.IO.Stream = Nothing
        ' End the asynchronous call to get the request stream.
        Try

            requestStream = state.Request.EndGetRequestStream(ar)
            ' Copy the file contents to the request stream.

            Dim fileBytes As Byte() = System.IO.File.ReadAllBytes(state.FileName)

            requestStream.Write(fileBytes, 0, fileBytes.Length)

            Console.WriteLine("Writing {0} bytes to the stream.", fileBytes.Length)

            ' Closing the stream ends the uploaded data and must come before the response is
            ' requested. The event is not set here, because the response callback does that.
            requestStream.Close()
            state.Request.BeginGetResponse(New AsyncCallback(AddressOf EndGetResponseCallback), state)

        Catch ex As Exception
            ' Any failure while getting the stream, reading the file or writing ends the operation
            ' here. Errors from the cleanup Close are swallowed so that the event still gets set.
            Console.WriteLine(String.Format("{0} Errore: {1} Stack: {2}", Date.Now.ToString, ex.Message, ex.StackTrace))
            state.OperationException = ex
            If requestStream IsNot Nothing Then
                Try
                    requestStream.Close()
                Catch
                End Try
            End If
            state.OperationComplete.Set()
        End Try

    End Sub
    Private Shared Sub EndGetResponseCallback(ByVal ar As IAsyncResult)

        Dim state = CType(ar.AsyncState, FtpState)
        Dim response As FtpWebResponse = Nothing
        Try
            ' An FTP error reply surfaces here as an exception, so it lands in the Catch and is
            ' reported through OperationException.
            response = CType(state.Request.EndGetResponse(ar), FtpWebResponse)
            response.Close()
            state.Risposta = response
            state.StatusDescription = response.StatusDescription
            state.OperationComplete.Set()
        Catch ex As Exception
            Console.WriteLine(String.Format("{0} Errore: {1} Stack: {2}", Date.Now.ToString, ex.Message, ex.StackTrace))
            state.OperationException = ex
            state.OperationComplete.Set()
        End Try
    End Sub

End Class
