' Sets up the form's host references and current Ditta, builds its controls, then creates two
' entities by name through NTSIstanziaDll, attaches a RemoteEvent handler to each and runs their
' Init calls. The order matters, since entity creation reads oApp paths and the menu's oCleComm;
' the first failure returns False and skips the remaining steps.
Imports SytaVan.CLN__STD

Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

#Region " Variabili Entity"
#End Region

#Region " Inizializzazione "
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta argument falls back to the application's own Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""


        InitializeComponent()

        ' Taken after InitializeComponent so the designed size becomes the smallest size the form
        ' can be resized to.
        MinimumSize = Size

        '-- Istanza Entity

        Dim StrErr As String = "", oEntityObject As Object = Nothing

        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15ACTL", "BE15ACTL", oEntityObject, StrErr) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128589409211093750, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & StrErr & "|"))
            Return False
        End If

        oCleTele = oEntityObject
        AddHandler oCleTele.RemoteEvent, AddressOf GestisciEventiEntity

        If Not oCleTele.Init(oApp, NTSScript, oMenu.oCleComm, "TABANAZ") Then
            Return False
        End If

        '-- Istanza Entity

        StrErr = ""
        ' Reset so the second creation starts without the first entity's object or message.
        oEntityObject = Nothing

        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEBOLL", "BEVEBOLL", oEntityObject, StrErr) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114531250, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & StrErr & "|"))
            Return False
        End If

        oCleBoll = oEntityObject
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntityVEBOLL

        If Not oCleBoll.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then
            Return False
        Else
            ' InitExt runs only once Init has succeeded, and its failure also aborts.
            If Not oCleBoll.InitExt() Then
                Return False
            End If
            'Imposto l'entity in modo tale che la verifica della quantità sui lotti non venga fatta
            oCleBoll.lNoModifQuantSuColli = -1

        End If

        Return True

    End Function


#End Region

End Class
