Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository


Partial Public Class FRM15DUAR
    Inherits FRM__CHIL

    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public oCleTabe As CLE15DUAR
    Public oCallParams As CLE__CLDP
    Public dsTabe As DataSet
    Public dcTabe As New BindingSource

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

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta means the application's current company is used.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()
        ' The designer size becomes the minimum, so the form cannot be shrunk below its initial
        ' layout.
        Me.MinimumSize = Me.Size
        Dim sErrore As String = ""
        Dim oggettoclasse As Object = Nothing

        'Istanzio l'Entity
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15DUAR", "BE15DUAR", oggettoclasse, sErrore, False, "", "") Then
            ' On failure Init returns False before the handler is attached or the entity
            ' initialised. oCleTabe stays Nothing.
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375000, _
                    "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErrore & "|"))
            Return False
        End If
        ' This throws if the loaded object is not a CLE15DUAR. The failure then escapes Init,
        ' since Init has no Try.
        oCleTabe = DirectCast(oggettoclasse, CLE15DUAR)
        ' The handler is attached before oCleTabe.Init, so prompts raised during entity
        ' initialisation already go through GestisciEventiEntity.
        AddHandler oCleTabe.RemoteEvent, AddressOf GestisciEventiEntity

        'Inizializzazione Entity
        If Not oCleTabe.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then
            Return False
        End If
        Return True
    End Function
    Public Overridable Sub InitControls()
        Try

            ' All glyphs share one Try. A failure on one path skips the glyphs after it, but
            ' initialisation of the controls continues.
            Try
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbElabora.GlyphPath = oApp.ChildImageDir & "\elabora.png"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbStampa2.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbStampaVideo2.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception
                'Eventuali immagini potrebbero non essere riconosciute

            End Try
            'CARICAMENTO CAPTION DA TRADURRE
            'Toolbar  
            tlbMain.NTSSetToolTip()

            'Filtri
            edCodart.NTSSetParamTabe(oMenu, "Articolo", 1, True)

            'Griglie
            grvTabe.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550111, "Griglia duplicazione articoli"))
            ' Rows come only from ApriTabella. The user can edit the new values but cannot add or
            ' remove articles in the grid.
            grvTabe.NTSAllowDelete = False
            grvTabe.NTSAllowInsert = False


            ar_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550002, "Descrizione 2"), _
                40, True)
            ar_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128649229122550003, "Codice articolo"), _
                1, False)
            ar_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550004, "Descrizione"), _
                40, True)
            new_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128649229122550005, "Nuovo articolo"), _
                1, True)
            new_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550006, "Nuova descrizione"), _
                40, True)
            new_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550007, "Nuova descrizione 2"), _
                40, True)
            ar_coddb.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550008, "Distinta base"), _
                18, True)
            new_coddb.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229122550009, "Nuova distinta base"), _
                18, True)
            ' The vintage is a whole number of up to 4 digits, from 0 to 9999, defaulting to "0".
            ar_hhannata.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128649229122550010, "Annata"), _
                "0", 4, 0, 9999)
            new_hhannata.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128649229122550013, "Nuova annata"), _
                "0", 4, 0, 9999)

            ' Each box stores "S" when ticked and "N" when not.
            ckFasi.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550021, "Duplica fasi"), "S", "N")
            ckConai.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550022, "Duplica conai"), "S", "N")
            ckKit.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550023, "Duplica kit"), "S", "N")
            ckArtval.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550024, "Duplica lingua"), "S", "N")
            ckProvvigioni.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550025, "Duplica provvigioni"), "S", "N")
            ckSconti.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550026, "Duplica sconti"), "S", "N")
            ckListini.NTSSetParam(oMenu, oApp.Tr(Me, 128649229122550027, "Duplica listini"), "S", "N")
            'CARICAMENTO PROPRIETA' COMUNI
            'griglie
            ar_codart.OptionsColumn.AllowSort = False
            ' Source columns are display only: read-only and disabled, but still filterable. The
            ' editable values are the new_ columns.
            ar_codart.OptionsFilter.AllowFilter = True
            ar_codart.Enabled = False
            ar_codart.OptionsColumn.ReadOnly = True
            ar_desint.OptionsColumn.AllowSort = False
            ar_desint.OptionsFilter.AllowFilter = True
            ar_desint.OptionsColumn.ReadOnly = True
            ar_desint.Enabled = False

            new_codart.OptionsColumn.AllowSort = False
            ' Filtering is turned off only for new_codart and ar_hhannata.
            new_codart.OptionsFilter.AllowFilter = False
            ar_coddb.OptionsColumn.AllowSort = False
            ar_coddb.OptionsFilter.AllowFilter = True
            ar_coddb.OptionsColumn.ReadOnly = True
            ar_coddb.Enabled = False
            new_coddb.OptionsColumn.AllowSort = False
            new_coddb.OptionsFilter.AllowFilter = True
            ar_descr.OptionsColumn.AllowSort = False
            ar_descr.OptionsFilter.AllowFilter = True
            ar_descr.Enabled = False
            ar_descr.OptionsColumn.ReadOnly = True
            new_hhannata.OptionsColumn.AllowSort = False
            new_hhannata.OptionsFilter.AllowFilter = True
            ar_hhannata.OptionsColumn.AllowSort = False
            ar_hhannata.OptionsFilter.AllowFilter = False
            ar_hhannata.Enabled = False
            ar_hhannata.OptionsColumn.ReadOnly = True


            ' The script hook runs after all column settings, so it can override any of them.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub FRM15DUAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        Try

            'Qui che abbiamo il menu e la toolbar
            'chiamiamo la fuzione virtuale che può essere specializzata nella singola form
            'per inizializzare i titoli dei controlli (anche ricevuti dal menu)
            InitControls()

            'Qui posso inizializzare i filtri se opportuno
            'nelle form figlie
            edCodart.Text = ""
            xxCodart.Text = ""
            'La query in genere e la post-open probabilmente hanno bisogno 
            'di filtri validati, forzo quindi una condizione all'uscita
            'dall'ultimo controllo della toolbar
            Me.ValidaLastControl() 'DoEvents

            'resetto tutti i bind facendoli puntare al Nulla
            Me.NTSFormClearDataBinding(Me)

            'Carico il data set con i record dell'articolo selezionato
            If Not oCleTabe.ApriTabella(edCodart.Text, dsTabe) Then
                Exit Sub
            End If
            ' Accepting the loaded rows makes them Unchanged, so later row states reflect only
            ' user edits. The DialogResult.No branch in Salva relies on this.
            dsTabe.AcceptChanges()

            'imposto il datasource del bindsource sulla primo table del data set
            dcTabe.DataSource = dsTabe.Tables("DUPARTICO")

            'primo record presente nel bind
            dcTabe.MoveFirst()

            'Imposto il datasource della griglia sulla prima tabella del ds
            grTabe.DataSource = dcTabe

            'Carico le propretà nelle form figlie
            'qui andranno caricate le proprietà sui controlli specializzati
            'tipo l'aspetto delle griglie,  il caricamento delle combo
            'la visibilità dei campi ecc.....
            GctlSetRoules()

            'USO PER NUOVO
            If Not oCallParams Is Nothing Then
                ' The first five characters of strParam select the mode. For any value other than
                ' "NUOV;", the text from position 6 is a key: for "XXXX;123", Mid returns "123".
                If Microsoft.VisualBasic.Left(oCallParams.strParam, 5) = "NUOV;" Then
                    'Automaticamente scendo in append sulla
                    'griglia (valutare se ha senso nel nostro caso)
                    If grvTabe.NTSAllowInsert Then
                        dcTabe.MoveLast()
                        ' The keystroke goes to the focused control and moves it into the append
                        ' row below the last record.
                        System.Windows.Forms.SendKeys.Send("{DOWN}")
                    End If
                Else
                    If Not Mid(oCallParams.strParam, 6) = "" Then
                        'Mi posiziono sul record figlio passatomi
                        Dim i As Integer
                        For i = 0 To dcTabe.List.Count - 1
                            ' The first row whose tb_codhhas equals the key gets focus. If none
                            ' matches, the position stays on the first row set by MoveFirst.
                            If DirectCast(dcTabe.Item(i), DataRowView)("tb_codhhas").ToString = Mid(oCallParams.strParam, 6) Then
                                dcTabe.Position = i
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception

            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub FRM15DUAR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        Try
            'salvataggio automatico, se previsto (se Salva_ ritorna False è perchè 
            'il salvataggio era necessario ed è fallito), allora blocco l'uscita dal programma
            If Not Salva() Then
                e.Cancel = True
                Exit Sub
            End If

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try

    End Sub
    Public Overridable Sub FRM15DUAR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Errors while disposing are ignored, so closing always completes.
            dcTabe.Dispose()
            dsTabe.Dispose()
        Catch

        End Try
    End Sub

    Public Overloads Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As SytaVan.NTSEventArgs)
        ' When IsMyThrowRemoteEvent is false the event is dropped. Neither this form nor the base
        ' handler answers it.
        If Not IsMyThrowRemoteEvent() Then
            Return
        End If

        Select Case e.TipoEvento
            ' The entity's prompts are matched by their message text. The two bill-of-materials
            ' notices are matched with Contains. The save prompt needs an exact match. Any change
            ' in wording or translation sends the prompt to the base handler and so to the user.
            Case "MSG_YES"
                If e.Message.Contains("Non esiste distinta base per questo articolo") Then
                    e.RetValue = "OK"
                Else
                    MyBase.GestisciEventiEntity(sender, e)
                End If
            Case "MSG_YESNO"
                If e.Message.Contains("possiede un Codice Distinta Base.") Then
                    e.RetValue = "OK"
                Else
                    ' The newly created article is always saved without asking, because this
                    ' prompt is answered YES here. This only works while the text matches
                    ' character for character.
                    If e.Message = "Salvare l'articolo appena creato?" Then
                        e.RetValue = "YES"
                    Else
                        MyBase.GestisciEventiEntity(sender, e)
                    End If
                End If
            Case Else
                MyBase.GestisciEventiEntity(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Viene richiamato alla creazione di una riga nuova (o inserita).
    ''' </summary>
    Private Sub grvTabe_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) _
        Handles grvTabe.InitNewRow

    End Sub


    ''' <summary>
    ''' Chiamato all'uscita della riga, permettendo l'inserimento/abbandono
    ''' </summary>
    ''' <remarks>
    ''' NOTA: Le Form figlie di FRM__CHIL già traducono automaticamente
    ''' le domande di inserimento/uscita, quindi si può optare o per questa 
    ''' coppia di Eventi o per quelli presenti nel padre
    ''' </remarks>
    Public Overridable Sub grvTabe_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvTabe.NTSBeforeRowUpdate
        Try

            'nuovo metodo che gestisce il salvataggio nella tabella

            If Not Salva() Then
                ' Leaving the row is refused until Salva succeeds. The edited values stay in the
                ' grid.
                e.Allow = False
                Exit Sub
            End If

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub grvTabe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvTabe.NTSFocusedRowChanged
        Try

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbNuovo.ItemClick

        Try
            grvTabe.NTSNuovo("")
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbSalva.ItemClick
        Try
            Salva()
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbCancella.ItemClick
        Try

            'Funzione per cancellare la riga corrente della griglia
            If Not grvTabe.NTSDeleteRigaCorrente(dcTabe, True, Nothing) Then Exit Sub

            'Salvo la modifica fatta dal Delete
            oCleTabe.Salva(True)


        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbRipristina.ItemClick
        Try
            'Posso riavere un errore in ripristino se vengo da
            'una condizione di incongruenza
            If Not grvTabe.NTSRipristinaRigaCorrenteBefore(dcTabe, True) Then Exit Sub

            oCleTabe.Ripristina(dcTabe.Position, dcTabe.Filter)
            grvTabe.NTSRipristinaRigaCorrenteAfter()

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbZoom.ItemClick
        Try
            'qui mi baso sullo zoom standard
            MyBase.NTSCallStandardZoom()

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbGuida.ItemClick
        ' Help is reached by sending F1 to the control that has focus.
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbEsci.ItemClick
        Try
            ' The form stays open unless Salva returns True. This is the same rule FormClosing
            ' applies.
            If Not Salva() Then Exit Sub
            Me.Close()
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    'STAMPA
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbStampa.ItemClick

        Try

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbStampaVideo.ItemClick

        Try

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
    Private Sub tlbStampa2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbStampa2.ItemClick

        Try

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub tlbStampaVideo2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
       Handles tlbStampaVideo2.ItemClick

        Try

        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub tlbElabora_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbElabora.ItemClick

        Try
            Elabora()
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Function Salva() As Boolean
        Dim nRispSalva As DialogResult
        Salva = True
        Try
            'Validazione dell'ultimo controllo che ha avuto il Focus
            'in tutte le form che non specializzano questo overridable
            'o in quelle che richiamano l'evento clase prima di effettuare i controlli
            'di testa, affinchè il salvataggio in memoria sia sempre completo
            Me.ValidaLastControl() 'DoEvents
            ' The answer decides the outcome. Yes saves through the entity, No rolls back the
            ' current row, Cancel returns False, and Abort leaves Salva True with nothing done.
            nRispSalva = grvTabe.NTSSalvaRigaCorrente(dcTabe, oCleTabe.RecordIsChanged, False)
            Select Case nRispSalva
                Case DialogResult.Yes
                    ' The form-level check runs before the entity save. If either fails, the
                    ' caller sees False and stays on the row or form.
                    If Not GctlControllaOutNotEqual() Then Return False
                    If Not oCleTabe.Salva(False) Then Return False
                Case DialogResult.No
                    'In fase di caricamento il dattaset viene forzatamente accettato,
                    'quindi nei reject si elimina tutto in appendice
                    oCleTabe.Ripristina(dcTabe.Position, dcTabe.Filter)
                Case DialogResult.Cancel
                    Salva = False
                Case DialogResult.Abort
            End Select
        Catch ex As Exception


            CLN__STD.GestErr(ex, Me, "")
            ' An exception also counts as a failed save. Closing, Esci and leaving a row are all
            ' blocked by it.
            Salva = False
        End Try


    End Function
    Public Overridable Function Elabora() As Boolean
        Elabora = True
        Try
            'Validazione dell'ultimo controllo che ha avuto il Focus
            'in tutte le form che non specializzano questo overridable
            'o in quelle che richiamano l'evento clase prima di effettuare i controlli
            'di testa, affinchè il salvataggio in memoria sia sempre completo
            Me.ValidaLastControl() 'DoEvents

            ' The row count is read from the entity's shared DUPARTICO table, not from dsTabe.
            ' With no rows nothing is duplicated and the grid is left as it is.
            If oCleTabe.dsShared.Tables("DUPARTICO").Rows.Count() > 0 Then

                ' The flags are passed by position: listini, sconti, provvigioni, artval, kit,
                ' conai, fasi. This order must match the parameters of oCleTabe.Elabora.
                Elabora = oCleTabe.Elabora(ckListini.Checked, ckSconti.Checked, ckProvvigioni.Checked, _
                                     ckArtval.Checked, ckKit.Checked, ckConai.Checked, ckFasi.Checked)

                If Elabora = True Then

                    ' After a successful run the filter is emptied and the table reopened with
                    ' that code. The grid then stops showing the rows just processed.
                    edCodart.Text = ""
                    xxCodart.Text = ""
                    edCodart.Focus()
                    oCleTabe.ApriTabella(edCodart.Text, dsTabe)
                    dsTabe.AcceptChanges()

                    'imposto il datasource del bindsource sulla primo table del data set
                    dcTabe.DataSource = dsTabe.Tables("DUPARTICO")

                    'primo record presente nel bind
                    dcTabe.MoveFirst()

                    'Imposto il datasource della griglia sulla prima tabella del ds
                    grTabe.DataSource = dcTabe
                End If
            End If

            ' This assignment runs whether or not oCleTabe.Elabora succeeded. Callers therefore
            ' get False only when an exception reached the Catch.
            Elabora = True

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me, "")
            Elabora = False
        End Try
    End Function

    Private Sub edCodart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles edCodart.Validating

        Dim sDescrizione As String = ""
        Dim sErroreLog As String = ""

        Try
            'Se siamo in caricamento ed è istanziato l'entity principale
            If oCleTabe Is Nothing Then
                Exit Sub
            End If
            'consento soltanto l'input da tastiera maiuscolo

            edCodart.Text = edCodart.Text.ToUpper()
            'altro controllo con accesso al database
            If Not oCleTabe.edCodart_Validated(edCodart.Text, sDescrizione, sErroreLog) Then
                oApp.MsgBoxErr(sErroreLog)
                ' On a failed check both the code and its description are cleared. The grid keeps
                ' whatever binding it already had.
                edCodart.Text = ""
                xxCodart.Text = ""
            Else

                xxCodart.Text = sDescrizione

                ' Here the table is reloaded before the bindings are cleared. No AcceptChanges
                ' follows, unlike the load and post-run paths.
                oCleTabe.ApriTabella(edCodart.Text, dsTabe)
                'resetto tutti i bind facendoli puntare al Nulla
                Me.NTSFormClearDataBinding(Me)
                'imposto il datasource del bindsource sulla primo table del data set
                dcTabe.DataSource = dsTabe.Tables("DUPARTICO")

                'primo record presente nel bind
                dcTabe.MoveFirst()

                'Imposto il datasource della griglia sulla prima tabella del ds
                grTabe.DataSource = dcTabe
            End If

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


End Class
