' Shows a print-options dialog where the user picks a print type, a selection status, a supplier
' range from/to and a grape code. Init must run first: it stores the menu, the application and the
' call parameters, chooses the company, and builds the components. The Load event then fills the
' combos, applies rules and applies default values. The Validated handlers fill the read-only
' description boxes through oCleAnco whenever it is set. OK and Cancel record the outcome in bOk
' and close the form.
Partial Public Class FRM15ANST
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Parameter object handed in by Init and kept for the life of the form.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' True only when the form was closed with OK; Cancel sets it back to False.
    ''' </summary>
    Public bOk As Boolean
    ''' <summary>
    ''' Lookup object used by the three Validated handlers; while it is Nothing, the description
    ''' fields are left as they are.
    ''' </summary>
    Public oCleAnco As CLE15ANCO

    ''' <summary>
    ''' There is no Try here, so any exception goes to the caller; otherwise it returns True.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        'Nostante l'accesso diretto permette di vedere le aziende condivise in rete 
        'la dichirazione del dominio degli utenti impone che gli stessi possano vedere quello che
        'è loro permesso all'interno del sistema
        If Ditta <> "" Then
            ' An explicit company overrides the application's current one; an empty string falls
            ' back to oApp.Ditta.
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        'Call initialization of form's components
        InitializeComponent()

        ' Minimum Size Definition
        MinimumSize = Me.Size

        Return True

    End Function

    Public Overridable Sub InitControls()

        ' Reset the form cotnrols and globals variables
        InitControlsBeginEndInit(Me, False)

        ' Errors are routed to GestErr inside the Try, so the closing InitControlsBeginEndInit
        ' call still runs.
        Try
            Dim dttTipoStampa As New DataTable
            Dim dttCodSelez As New DataTable
            ' Both combos bind to in-memory tables where "cod" is the stored value and "val" the
            ' shown text, e.g. picking "Etichette" gives SelectedValue "3".
            dttTipoStampa.Columns.Add("cod", GetType(String))
            dttTipoStampa.Columns.Add("val", GetType(String))
            dttTipoStampa.Rows.Add("1", "Lista fornitori qualificati")
            dttTipoStampa.Rows.Add("2", "Anagrafica completa")
            dttTipoStampa.Rows.Add("3", "Etichette")
            dttTipoStampa.Rows.Add("4", "Riepilogo Uve")
            dttTipoStampa.Rows.Add("5", "Riepilogo Uve totale")
            dttTipoStampa.Rows.Add("6", "Riepilogo conferenti per uva")
            dttTipoStampa.AcceptChanges()
            Me.cbTipoStampa.DataSource = dttTipoStampa
            Me.cbTipoStampa.ValueMember = "cod"
            Me.cbTipoStampa.DisplayMember = "val"

            dttCodSelez.Columns.Add("cod", GetType(String))
            dttCodSelez.Columns.Add("val", GetType(String))
            dttCodSelez.Rows.Add("CONF", "CONFERENTE")
            dttCodSelez.Rows.Add("SOSP", "SOSPESO")
            dttCodSelez.Rows.Add("DIM", "DIMESSO")
            dttCodSelez.Rows.Add("TRASF", "TRASFERITO")
            dttCodSelez.Rows.Add("COSO", "CONF./SOSPESO")
            ' "XXXX" is the code carried by the "Tutti" entry.
            dttCodSelez.Rows.Add("XXXX", "Tutti")
            dttCodSelez.AcceptChanges()
            Me.cbCodSelez.DataSource = dttCodSelez
            Me.cbCodSelez.ValueMember = "cod"
            Me.cbCodSelez.DisplayMember = "val"

            ' The two range ends share the same lookup settings, so both accept the same kind of
            ' code.
            edDaConferente.NTSSetParamTabe(oMenu, "Codice conferente", 5)
            edAConferente.NTSSetParamTabe(oMenu, "Codice conferente", 5)
            edCodUva.NTSSetParamTabe(oMenu, "Codice uva", 1, True)

            ' The label text is looked up through oApp.Tr by its numeric key, with the Italian
            ' text as fallback.
            Me.cbTipoStampa.NTSSetParam(oApp.Tr(Me, 128230023057624077, "Tipo di stampa"))
            Me.cbCodSelez.NTSSetParam(oApp.Tr(Me, 128230023057624073, "Codice di selezione"))

            ' Script hook run after the standard setup, so a script can change the controls
            ' prepared above.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try

        ' Reset Smart Arts Visibility depending on the Settings
        InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overridable Sub FRM15ANST_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try 'Protected
            ' The combos get their data sources before rules and default values are applied.
            Call InitControls()
            Call GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub FRM15ANST_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try 'Protected
            'gestione vista di zoom
            If e.KeyCode = Keys.F5 And e.Control = False And e.Alt = False And e.Shift = False Then
                Call Zoom()
                e.Handled = True
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub Zoom()

        Dim ctlFocus As Control = Nothing

        Try 'Protected

            ' Retrieve the focused control
            ctlFocus = NTSFindControlFocused(Me)

            ' Without a focused control there is nothing to zoom on.
            If ctlFocus Is Nothing Then Exit Sub

            Call NTSCallStandardZoom()

            ' Reset the focus to try disable to reset click on mouse double click
            ctlFocus.Focus()

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click
        Try 'Protected
            bOk = True
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnnulla.Click
        Try 'Protected
            bOk = False
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edAConferente_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edAConferente.Validated
        Try 'Protected
            If oCleAnco IsNot Nothing Then
                ' The typed text is converted with NTSCInt, and the description box shows what
                ' ValConferente returns for that number.
                edXx_AConferente.Text = oCleAnco.ValConferente(CLN__STD.NTSCInt(edAConferente.Text))
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edDaConferente_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edDaConferente.Validated
        Try 'Protected
            If oCleAnco IsNot Nothing Then
                edXx_DaConferente.Text = oCleAnco.ValConferente(CLN__STD.NTSCInt(edDaConferente.Text))
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edCodUva_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edCodUva.Validated
        Try 'Protected
            If oCleAnco IsNot Nothing Then
                ' The code is upper-cased in the field itself before the lookup, so the field and
                ' the lookup use the same form.
                edCodUva.Text = edCodUva.Text.ToUpper
                edXx_Coduva.Text = oCleAnco.ValCoduva(edCodUva.Text)
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


End Class
