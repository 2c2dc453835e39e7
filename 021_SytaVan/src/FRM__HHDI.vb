' Maintains a grid of DOP/IGP name codes (code, description and a third column) through an entity
' loaded at run time from the BN__HHDI library. Init must run before the form is shown: it picks
' the company, creates and initializes the entity for table TABHHDI, and only then builds the
' controls. The Load handler sets up the columns, reads data through Apri and binds the entity's
' DataSet table to the grid via the dcHhdi BindingSource. Closing the form and leaving an edited
' row both go through Salva, which lets the user save, discard or cancel. Toolbar actions hand
' new, delete, restore, the SIAN portal refresh and the log file over to the entity.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils
Imports DevExpress.Utils.ToolTipTitleBase
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports BN__HHDI
Imports BN15SIAN

Partial Public Class FRM__HHDI
    Inherits FRM__CHIL
#Region "Variabili dichiarate"
    ''' <summary>
    ''' The six read-only Moduli values are fixed at their declarations: the base and Ext pair start
    ''' at 1073741823, the Sup and Ptn pairs at 0. Nothing in this file assigns them later, so each
    ''' property returns its initial value.
    ''' </summary>
    Dim Moduli_P As Integer = 1073741823
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Dim ModuliExt_P As Integer = 1073741823
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Dim ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Dim ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Dim ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Dim ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Created in Init; every data operation in this form (open, save, delete, restore, SIAN
    ''' refresh, log file) goes through it, so it must be set before Load runs.
    ''' </summary>
    Public oCleHhdi As CLE__HHDI
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Passed to the entity's Init and used again in Apri to pick the table out of dsHhdi, so
    ''' changing it changes both uses together.
    ''' </summary>
    Public strNomeTabella As String = "TABHHDI"

    ''' <summary>
    ''' Filled by the entity in Apri and read again after a SIAN refresh.
    ''' </summary>
    Public dsHhdi As DataSet
    ''' <summary>
    ''' Sits between the dataset table and the grid; its Position and Filter identify the current
    ''' row when the entity restores it.
    ''' </summary>
    Public dcHhdi As New BindingSource
#End Region

#Region "Entity"
    ''' <summary>
    ''' Stores menu, app and parameters, and uses the application's company when Ditta is empty. It
    ''' then loads BE__HHDI from BN__HHDI and initializes it for strNomeTabella. If creation or
    ''' initialization fails it returns False before InitializeComponent, so no controls are built.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                       ByRef Param As CLE__CLDP, _
                       Optional ByVal Ditta As String = "", _
                       Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim ErrMsg As String = ""
        Dim Ent As Object = Nothing
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If (Ditta <> "") Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta

        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, _
                            "BN__HHDI", "BE__HHDI", _
                            Ent, _
                            ErrMsg) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" + vbNewLine + "|" + ErrMsg + "|"))
            Return False
        Else
            'Application creata
            oCleHhdi = DirectCast(Ent, CLE__HHDI)
            ' Subscribing before the entity's Init means any RemoteEvent raised during
            ' initialization already reaches GestisciEventiEntity.
            AddHandler oCleHhdi.RemoteEvent, AddressOf GestisciEventiEntity
            If Not oCleHhdi.Init(oApp, NTSScript, oMenu.oCleComm, strNomeTabella, False, "", "") Then Return False
        End If

        InitializeComponent()
        ' Read after InitializeComponent, so the designer size becomes the smallest size the form
        ' can shrink to.
        Me.MinimumSize = Me.Size
  
        Return True
    End Function

    ' Gestioni inizializzazioni dei controlli dell'interfaccia
    ' il programmatore inserirà qui le Inizializzazioni specifiche;
    ' in particolare la descrizione (caption) delle colonne/righe delle Grid
    ' e l'inizializzazione alle Grid
    Public Overridable Sub InitControls()

        ' The matching call with True sits after the Try, so it still runs when setup fails,
        ' because errors are handled by GestErr first.
        InitControlsBeginEndInit(Me)
        Try

            ' Image paths have their own Try with errors ignored, so a problem with the image
            ' folder doesn't stop the grid setup below.
            Try
                ' Toobar
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception : End Try

            ' Toobar automatiche
            tlbMain.NTSSetToolTip()

            ' Griglia principale
            grvHhdi.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia Nome DOP-IGP 6.8"))
            ' Code and description accept at most 30 and 200 characters; the third column reuses
            ' the 200 limit but passes True instead of False as the last argument.
            tb_codhhdi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 132688302250231212, "Codice"), 30, False)
            tb_deshhdi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descrizione"), 200, False)
            tb_codalt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781188, "Obsoleto"), 200, True)

            tb_codhhdi.NTSSetRichiesto()
            tb_deshhdi.NTSSetRichiesto()

            ' Runs after the standard setup so a script's InitControls sees the configured
            ' controls and can change them.
            NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

#End Region

#Region "Form & Controlli"

    ''' <summary>
    ''' Sets up the controls and then reads the data; if Apri fails the form closes at once and the
    ''' access rules are never read.
    ''' </summary>
    Public Overridable Sub FRM__HHDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Inizializzazioni specifiche del progetto
            InitControls()

            ' Apertura normale
            If Not Apri() Then
                Me.Close()
                Exit Sub
            End If

            ' Lettura regole di accesso ai dati
            GctlSetRoules()

            ' Gestione richiamo in automatico in base ai parametri  
            If oCallParams IsNot Nothing Then

            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' A Cancel answer, a failed save or an error inside Salva keeps the form open, since Salva
    ''' returns False in each of those cases.
    ''' </summary>
    Public Overridable Sub FRM__HHDI_FormClosing(ByVal sender As Object, _
                   ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Eventuale chiedi salva per uscita
            If Not Salva() Then e.Cancel = True

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub grvHhdi_NTSFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvHhdi.NTSFocusedRowChanged
        Try
          
            ' NTSCInt turns the focused row's code into an integer, and a nonzero result counts as
            ' True: those rows get the code column disabled, while for the others the enabled
            ' state is left to GctlSetVisEnab.
            If NTSCInt(grvHhdi.GetFocusedRowCellValue(tb_codhhdi)) Then
                tb_codhhdi.Enabled = False
            Else
                GctlSetVisEnab(tb_codhhdi, False)
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving an edited row uses the same save prompt as closing; setting Allow to False keeps
    ''' focus on the row when Salva returns False.
    ''' </summary>
    Public Overridable Sub grvHhdi_NTSBeforeRowUpdate(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvHhdi.NTSBeforeRowUpdate
        Try

            If Not Salva() Then e.Allow = False

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick

        Try

            ' Validazione ultimo campo modificato
            ValidaLastControl()

            ' Nuovo
            grvHhdi.NTSNuovo()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Needs a current row and a confirmation; the entity's Salva with True performs the delete.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick

        ' Gestione tasto cancella

        Try

            ' Validazione ultimo campo modificato
            ValidaLastControl()

            ' Se non sono posizionato non devo fare niente
            If grvHhdi.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            ' Chiedo conferma per cancellare la riga
            If NTSChiediCancella(grvHhdi) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Cancella
            oCleHhdi.Salva(True)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' Chiedo conferma per ripristinare
            If grvHhdi.NTSRipristinaRigaCorrenteBefore(dcHhdi, IIf(sender Is Nothing, False, True)) Then

                ' Ripristino la riga
                oCleHhdi.Ripristina(dcHhdi.Position, dcHhdi.Filter)

                grvHhdi.NTSRipristinaRigaCorrenteAfter()
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try

            Me.NTSCallStandardZoom()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try

            ' Simulates F1 so help opens the same way as from the keyboard.
            NTSSendKeys.SendWait(0, "{F1}")

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Closing raises FormClosing, so unsaved edits are still offered for saving.
            Me.Close()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub tlbAggiornaDaSIAN_ItemClick(sender As Object, e As EventArgs) Handles tlbAggiornaDaSIAN.ItemClick

        Try

            ' Finestra di dialogo
            Const strMsg As String = "La procedura aggiorna i codici DOP/IGP dal portale SIAN.{0}Può durare diversi minuti.{1}Sei sicuro di voler proseguire?"
            ' Both {0} and {1} become line breaks; the dialog defaults to No, so anything but an
            ' explicit Yes skips the long refresh.
            Dim nRes As DialogResult = oApp.MsgBoxInfoYesNo_DefNo(String.Format(strMsg, vbNewLine, vbNewLine))
            If nRes <> Windows.Forms.DialogResult.Yes Then Exit Sub

            oCleHhdi.AggiornaDaSian()
            ' The completion message appears even when the entity logged errors; LogError only
            ' decides whether the log is offered in Notepad.
            oApp.MsgBoxInfo("Elaborazione terminata")
            If oCleHhdi.LogError Then
                If oApp.MsgBoxInfoYesNo_DefYes( _
                    oApp.Tr(Me, 127940796626250000, _
                    "Esistono dei messaggi nel file di log del programma. Visualizzare il file?")) = Windows.Forms.DialogResult.Yes Then
                    NTSProcessStart("notepad", oCleHhdi.LogFileName)
                End If
            End If
            ' Rileggo i dati
            Apri()


        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub tlbVislog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVislog.ItemClick
        Try
            ' Opens the entity's log in Notepad only when the file exists; otherwise the error
            ' message shows its path.
            If System.IO.File.Exists(oCleHhdi.LogFileName) Then
                NTSProcessStart("notepad", oCleHhdi.LogFileName)
            Else
                oApp.MsgBoxErr(oApp.Tr(Me, 128765681106560000, _
                                       "File di log '|" + oCleHhdi.LogFileName + "|' non trovato."))
            
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region


#Region "Funzioni specifiche"

    ''' <summary>
    ''' Returns True when the user saved successfully or chose to discard, which restores the
    ''' current row from the entity. Returns False on Cancel or a failed save. After an exception
    ''' handled by GestErr the function ends with no explicit result, and the Boolean default is
    ''' False.
    ''' </summary>
    Public Overridable Function Salva() As Boolean

        Try

            ' Validazione ultimo campo modificato
            ValidaLastControl()

            ' Chiedo conferma per salvare
            Select Case NTSChiediSalva(grvHhdi, oCleHhdi.RecordIsChanged)

                Case Windows.Forms.DialogResult.Yes

                    If Not oCleHhdi.Salva(False) Then Return False

                Case Windows.Forms.DialogResult.No

                    ' Ripristino la riga
                    oCleHhdi.Ripristina(dcHhdi.Position, dcHhdi.Filter)

                Case Windows.Forms.DialogResult.Cancel

                    Return False

            End Select

            Return True

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Asks the entity to fill dsHhdi for the current company and, on success, binds its
    ''' strNomeTabella table to the grid. Errors go to GestErr and leave the result False, which
    ''' makes Load close the form.
    ''' </summary>
    Public Overridable Function Apri() As Boolean

        Apri = False

        Try

            Apri = oCleHhdi.Apri(Me.DittaCorrente, dsHhdi)

            ' Se apertura OK
            ' aggancio entity al fill e alla griglia
            If Apri Then

                dcHhdi.DataSource = dsHhdi.Tables(strNomeTabella)
                ' Marks the freshly read rows as unchanged before binding, so loading does not
                ' itself count as a pending edit.
                dsHhdi.AcceptChanges()
                ' The grid is bound to the BindingSource rather than the table, so the Position
                ' and Filter handed to Ripristina follow what the grid shows.
                grHhdi.DataSource = dcHhdi

            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Function

#End Region

End Class
