' Child form that collects the parameters for a processing run (year, two causal codes,
' sub-account, installment, registration date and several flags) and passes them to a business
' entity loaded at runtime. Init must be called before the form is shown: it stores oMenu and
' oApp, sets DittaCorrente, builds the controls, creates the CLE15COFA entity through
' NTSIstanziaDll and subscribes to its RemoteEvent. Load then configures the controls, applies
' rules, resets the fields and reads the default year from TABANAZ. The Validating handlers ask
' the entity to describe each code, and Elabora picks ElaboraXML, ElaboraDoc or Elabora depending
' on the XML and document checkboxes.
Partial Public Class FRM15COFA

    Inherits FRM__CHIL
#Region " OPERAZIONI DI INIZIALIZZAZIONE FORM  "
    Public oCleTabe As CLE15COFA
    Public oCallParams As CLE__CLDP
    Public dsTabe As DataSet
    Public dcTabe As New BindingSource

    ''' <summary>
    ''' Backing values for the read-only Moduli properties; nothing in this class assigns them after
    ''' initialization, so Moduli reports 1 and all the others report 0.
    ''' </summary>
    Private Moduli_P As Integer = 1
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Returns False if the entity cannot be created (after showing the error) or if its own Init
    ''' does not return True; the caller should not show the form in that case.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta argument means the caller gave none, so the application's Ditta is used
        ' instead.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        ' InitializeComponent runs here rather than in a constructor, so the controls exist only
        ' after Init; Load and InitControls depend on this order.
        Call InitializeComponent()

        ' The designed size becomes the minimum, so the user cannot shrink the form below its
        ' layout.
        Me.MinimumSize = Me.Size

        Dim cSrvMessaggio As String = ""
        Dim ooDll As Object = Nothing

        ' The entity is located by name; on failure cSrvMessaggio carries the reason, which is
        ' shown between pipe characters.
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15COFA", "BE15COFA", ooDll, cSrvMessaggio) = False Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375121, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & cSrvMessaggio & "|"))
            Return False
        Else
            oCleTabe = ooDll
            ' The handler is attached before the entity's Init, so events raised during that Init
            ' already reach GestisciEventiEntity.
            AddHandler oCleTabe.RemoteEvent, AddressOf GestisciEventiEntity
            If oCleTabe.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") <> True Then Return False
        End If
        Return True
    End Function

    Public Overridable Sub InitControls()
        Try
            ' Glyph errors are swallowed here so that a missing image file does not stop the rest
            ' of InitControls.
            Try
                Me.tlbElabora.GlyphPath = oApp.ChildImageDir & "\elabora.png"
                Me.tlbElabora2.GlyphPath = oApp.ChildImageDir & "\elabora.png"
                Me.tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                Me.tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                Me.tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                Me.tlbStampa2.GlyphPath = oApp.ChildImageDir & "\print.png"
                Me.tlbStampaVideo2.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                Me.tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception
            End Try

            tlbMain.NTSSetToolTip()

            ' In-memory list for cbAcconto: codes "1" to "4" for the installments and "S" for the
            ' balance; SelectedValue later passes this code string to the entity.
            Dim dt As New DataTable()

            dt.Columns.Add("cod", GetType(String))
            dt.Columns.Add("val", GetType(String))
            dt.Rows.Add("1", "1° Acconto")
            dt.Rows.Add("2", "2° Acconto")
            dt.Rows.Add("3", "3° Acconto")
            dt.Rows.Add("4", "4° Acconto")
            dt.Rows.Add("S", "Saldo")
            cbAcconto.DataSource = dt
            cbAcconto.ValueMember = "cod"
            cbAcconto.DisplayMember = "val"

            Me.edAnno.NTSSetParam(oMenu, "Anno contabile", "0", 4, 0, 9999)
            ' Both causal fields use the same table parameter, 86, so they offer the same set of
            ' codes; the sub-account uses 6.
            Me.edCauAuto.NTSSetParamTabe(oMenu, "Causale autofatture", 86)
            Me.edCauFat.NTSSetParamTabe(oMenu, "Causale fatture", 86)
            Me.edSottoconto.NTSSetParamTabe(oMenu, "Sottoconto", 6)
            Me.edDatareg.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126255356, "Data registrazione"), False)
            ' Each checkbox stores "S" when checked and "N" when unchecked.
            Me.ckAutofatture.NTSSetParam(oMenu, oApp.Tr(Me, 128649229148250354, "Autofatture"), "S", "N")
            Me.ckFatture.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126472354, "Fatture"), "S", "N")
            Me.ckTicket.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126471354, "Ticket"), "S", "N")
            Me.ckGeneraXML.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126470357, "Genera XML"), "S", "N")
            Me.ckGeneraDoc.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126470358, "Genera documento magazzino"), "S", "N")

            Me.cbAcconto.NTSSetParam("Acconto")

            ' The script hook runs last, so a script can override any setting made above.
            Call Me.NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' InitControls and GctlSetRoules run before the defaults below, so the values set here are not
    ''' overwritten by those two calls.
    ''' </summary>
    Public Overridable Sub FRM15COFA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            GctlSetRoules()

            ' "0" means no code has been chosen; Elabora treats a zero causal or sub-account as
            ' missing. ckTicket and ckGeneraDoc are not reset and keep their designer state.
            Me.edCauAuto.Text = "0"
            Me.xxCauAuto.Text = ""
            Me.edCauFat.Text = "0"
            Me.xxCauFat.Text = ""
            Me.xxSottoconto.Text = ""
            Me.edSottoconto.Text = "0"
            Me.ckAutofatture.Checked = False
            Me.ckFatture.Checked = False
            Me.ckGeneraXML.Checked = False
            ' The date is written in the current culture's short format and read back in Elabora
            ' with NTSCDate.
            Me.edDatareg.Text = DateTime.Today.ToShortDateString

            Dim DsTabe_tabanaz As New DataTable

            ' Loads the TABANAZ row for DittaCorrente. If no row is returned, Rows(0) throws,
            ' GestErr handles it and edAnno keeps its previous text.
            oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", DsTabe_tabanaz)
            Me.edAnno.Text = CLN__STD.NTSCInt(DsTabe_tabanaz.Rows(0).Item("tb_escomp")).ToString
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub FRM15COFA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Releases the binding source and the dataset if one was assigned; errors during cleanup are
    ''' ignored so closing always completes.
    ''' </summary>
    Public Overridable Sub FRM15COFA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            dcTabe.Dispose()
            If dsTabe IsNot Nothing Then
                dsTabe.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If the entity was never created, validation is skipped. On failure the message is shown, the
    ''' code goes back to "0" and the description is cleared; on success the entity's description
    ''' goes into xxCauAuto.
    ''' </summary>
    Private Sub edCauAuto_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCauAuto.Validating
        Dim cDtxtCauAuto As String = ""
        Dim cErrore As String = ""
        Try
            If oCleTabe Is Nothing Then Exit Sub
            ' NTSCInt turns the text into a number; the entity fills cDtxtCauAuto and cErrore by
            ' reference.
            If oCleTabe.edCausale_Validated(CLN__STD.NTSCInt(edCauAuto.Text), cDtxtCauAuto, cErrore) = False Then
                oApp.MsgBoxErr(cErrore)
                Me.edCauAuto.Text = "0"
                Me.xxCauAuto.Text = ""
            Else
                Me.xxCauAuto.Text = cDtxtCauAuto
            End If
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as edCauAuto, using the same entity check for the invoice causal.
    ''' </summary>
    Private Sub edCauFat_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCauFat.Validating
        Dim cDtxtCauFat As String = ""
        Dim cErrore As String = ""
        Try
            If oCleTabe Is Nothing Then Exit Sub
            If oCleTabe.edCausale_Validated(CLN__STD.NTSCInt(edCauFat.Text), cDtxtCauFat, cErrore) = False Then
                oApp.MsgBoxErr(cErrore)
                Me.edCauFat.Text = "0"
                Me.xxCauFat.Text = ""
            Else
                Me.xxCauFat.Text = cDtxtCauFat
            End If
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern, but it uses the entity's sub-account check and fills xxSottoconto.
    ''' </summary>
    Private Sub edSottoconto_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles edSottoconto.Validating
        Dim cDtxtSottoconto As String = ""
        Dim cErrore As String = ""
        Try
            If oCleTabe Is Nothing Then Exit Sub
            If oCleTabe.edSottoconto_Validated(CLN__STD.NTSCInt(edSottoconto.Text), cDtxtSottoconto, cErrore) = False Then
                oApp.MsgBoxErr(cErrore)
                Me.edSottoconto.Text = "0"
                Me.xxSottoconto.Text = ""
            Else
                Me.xxSottoconto.Text = cDtxtSottoconto
            End If
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

#End Region

#Region " gestione tooLbarButton click "

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            'Esegue lo zoom
            Me.NTSCallStandardZoom()

        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

#End Region

#Region " gestioni toolbar button "
    Public Overridable Sub tlbElabora_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbElabora.ItemClick
        Try
            Elabora()
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbElabora2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbElabora2.ItemClick
    End Sub
    ''' <summary>
    ''' The printer buttons pass 1 and the preview buttons pass 0 to the overridable Stampa and
    ''' Stampa2.
    ''' </summary>
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Stampa(1)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbStampa2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa2.ItemClick
        Try
            Stampa2(1)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbStampaVideo2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo2.ItemClick
        Try
            Stampa2(0)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sends F1 as a keystroke so that the normal help handling runs for the focused form.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

#End Region

    Public Overridable Sub Stampa(ByVal nDestin As Integer)
    End Sub
    Public Overridable Sub Stampa2(ByVal nDestin As Integer)
    End Sub
    Public Overridable Sub Elabora()
        Try
            ' The mandatory fields are checked only for the plain Elabora path. Example: with XML
            ' and document both unchecked, Fatture checked and edCauFat at 0, the user sees the
            ' error and no entity call is made. The XML and document paths run without these
            ' checks.
            If ckGeneraXML.Checked = False AndAlso ckGeneraDoc.Checked = False Then
                If CLN__STD.NTSCInt(edSottoconto.Text) = 0 Then
                    oApp.MsgBoxErr("Inserire un sottoconto valido")
                    Exit Sub
                End If
                If ckFatture.Checked = True AndAlso CLN__STD.NTSCInt(edCauFat.Text) = 0 Then
                    oApp.MsgBoxErr("Inserire una causale valida per le fatture")
                    Exit Sub
                End If
                If ckAutofatture.Checked = True AndAlso CLN__STD.NTSCInt(edCauAuto.Text) = 0 Then
                    oApp.MsgBoxErr("Inserire una causale valida per le autofatture")
                    Exit Sub
                End If
            End If
            ' XML and document generation can both run in one click, with XML first. Each shows
            ' its own message only when the entity returns True; False produces no message here.
            If ckGeneraXML.Checked = True OrElse ckGeneraDoc.Checked = True Then
                If ckGeneraXML.Checked = True Then
                    ' cbAcconto.SelectedValue passes the code ("1" to "4" or "S"), and edDatareg
                    ' is parsed back into a date.
                    If oCleTabe.ElaboraXML(CLN__STD.NTSCInt(edAnno.Text), CLN__STD.NTSCInt(edCauAuto.Text), CLN__STD.NTSCInt(edCauFat.Text), _
                                           CLN__STD.NTSCInt(edSottoconto.Text), cbAcconto.SelectedValue, _
                                           ckAutofatture.Checked, ckFatture.Checked, ckTicket.Checked, CLN__STD.NTSCDate(edDatareg.Text)) = True Then
                        oApp.MsgBoxInfo("Elaborazione XML completata")
                    End If
                End If
                ' With ckTicket checked, document generation is skipped. Example: XML, document
                ' and ticket all checked, so only ElaboraXML runs. ElaboraDoc receives no ticket
                ' flag.
                If ckGeneraDoc.Checked = True AndAlso ckTicket.Checked = False Then
                    If oCleTabe.ElaboraDoc(CLN__STD.NTSCInt(edAnno.Text), CLN__STD.NTSCInt(edCauAuto.Text), CLN__STD.NTSCInt(edCauFat.Text), _
                                           CLN__STD.NTSCInt(edSottoconto.Text), cbAcconto.SelectedValue, _
                                           ckAutofatture.Checked, ckFatture.Checked, CLN__STD.NTSCDate(edDatareg.Text)) = True Then
                        oApp.MsgBoxInfo("Elaborazione documento completata")
                    End If
                End If
            Else
                ' Used only when neither XML nor document is checked; it takes the same values as
                ' ElaboraDoc.
                If oCleTabe.Elabora(CLN__STD.NTSCInt(edAnno.Text), CLN__STD.NTSCInt(edCauAuto.Text), CLN__STD.NTSCInt(edCauFat.Text), _
                                    CLN__STD.NTSCInt(edSottoconto.Text), cbAcconto.SelectedValue, _
                                    ckAutofatture.Checked, ckFatture.Checked, CLN__STD.NTSCDate(edDatareg.Text)) = True Then
                    oApp.MsgBoxInfo("Elaborazione completata")
                End If
            End If
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me)
        Finally
        End Try
    End Sub
    Public Overridable Sub AggiornaStorico()
    End Sub


#Region " Variabili automatiche "
#End Region
End Class
