' Sets up the form's state and its data entity. Init stores the caller's menu, application and
' parameters, and chooses the value for DittaCorrente. It then builds the controls and fixes the
' minimum size. Next it loads the entity by name, casts it to CLE15HHAL, subscribes to its
' RemoteEvent and initializes it for "TABHHAL". Init reports False at the first failing step.
Partial Public Class FRM15HHAL
    Inherits FRM__CHIL

    ''' <summary>
    ''' WithEvents lets this class's methods handle these controls' events through Handles clauses;
    ''' each field is Nothing until assigned.
    ''' </summary>
    Public WithEvents lbTb_alet6 As SytaVan.NTSLabel
    Public WithEvents lbTb_alet4 As SytaVan.NTSLabel
    Public WithEvents lbTb_alet3 As SytaVan.NTSLabel
    Public WithEvents lbTb_alet2 As SytaVan.NTSLabel
    Public WithEvents lbTb_alet1 As SytaVan.NTSLabel
    Public WithEvents NtsPanel2 As SytaVan.NTSPanel
    Public WithEvents edTb_alet As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_alet As SytaVan.NTSLabel
    Public WithEvents NtsGroupBox3 As SytaVan.NTSGroupBox
    Public WithEvents edTb_alpi16 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi15 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi14 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi13 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi12 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi11 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi10 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi9 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi8 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi7 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi6 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi5 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi4 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi3 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi2 As SytaVan.NTSTextBoxNum
    Public WithEvents edTb_alpi1 As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_alpi16 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi15 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi14 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi13 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi12 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi11 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi10 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi5 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi9 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi8 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi7 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi6 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi4 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi3 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi2 As SytaVan.NTSLabel
    Public WithEvents lbTb_alpi1 As SytaVan.NTSLabel
    Public WithEvents NtsPanel3 As SytaVan.NTSPanel
    Public WithEvents edTb_alpi As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_alpi As SytaVan.NTSLabel
    Public WithEvents edtb_codstat As SytaVan.NTSTextBoxStr
    Public WithEvents lbInfo As TextBox

    ''' <summary>
    ''' Returns True only when both entity creation and entity initialization succeed; a False
    ''' return leaves oCleHhal unset or uninitialized, so callers must not use the form afterwards.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' The default empty string means the caller gave no value, so the application's own Ditta
        ' is used instead.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()

        ' This must come after InitializeComponent, which sets Size; it stops the user shrinking
        ' the form below its initial size.
        MinimumSize = Size

        'Istanzio e definisco l'Entity di gestione dati
        Dim Errore As String = ""
        Dim oOggetto As Object = Nothing
        ' On failure, Errore receives the reason, which is shown between pipe characters in a
        ' translated error box before Init returns False.
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15HHAL", "BE15HHAL", oOggetto, Errore, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222149375000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & Errore & "|"))
            Return False
        End If
        oCleHhal = CType(oOggetto, CLE15HHAL)
        ' The handler is attached before oCleHhal.Init runs, so events the entity raises during
        ' its own initialization already reach GestisciEventiEntity.
        AddHandler oCleHhal.RemoteEvent, AddressOf GestisciEventiEntity

        'Inizializzo l'Entity di gestione dati
        If Not oCleHhal.Init(oApp, NTSScript, oMenu.oCleComm, "TABHHAL", False, "", "") Then Return False

        Return True
    End Function

End Class
