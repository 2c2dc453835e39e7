' Edits a load list ("distinta di carico") in a child form. Init creates the entity object from
' the BN15DICA/BE15DICA names, subscribes to its RemoteEvent and initialises it on the TESTORD
' table. InitControls then configures the header fields, the orders grid and the print checkboxes,
' and Bindcontrols binds the form to dcDica. The form moves between two modes through SetStato:
' Visualizzazione hides the detail panels and resets the header so a list number can be typed, and
' Inserimento shows the panels and locks the key fields. Salva and RipristinaDistinta both treat a
' hidden pnDistinta as "nothing open", and on success can bring the form back to Visualizzazione.
Imports SytaVan.CLN__STD
Partial Public Class FRM15DICA
    Inherits FRM__CHIL

#Region " NTSForm Designer "

#End Region

#Region " Inizializza controlli "

    ''' <summary>
    ''' Must run after Init, because it reads oApp, oMenu and oCleDica.bAnnoDistinta. Any exception
    ''' goes to GestErr, and the closing InitControlsBeginEndInit call sits after the Try so it runs
    ''' in every case.
    ''' </summary>
    Public Overridable Sub InitControls()

        Me.InitControlsBeginEndInit(Me, False)  'ini

        Try

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' imposta le immagini nei bottoni
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Me.LoadImage()

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' INIZIALIZZO TESTATA
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Me.edNumDist.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314006, "Numero distinta di carico"), "0", 9, 0, 999999999)
            Me.edNumDist.NTSSetParamZoom("ZOOMTABHHDC")

            ' The year field uses the same range. It is both enabled and visible only when the
            ' entity's bAnnoDistinta is set, and SetStato reapplies the same rule on each return
            ' to Visualizzazione.
            Me.edAnnoDis.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314007, "Anno distinta di carico"), "0", 9, 0, 999999999)
            Me.edAnnoDis.NTSForzaVisZoom = False
            Me.GctlSetVisEnab(Me.edAnnoDis, Me.oCleDica.bAnnoDistinta)
            Me.edAnnoDis.Visible = Me.oCleDica.bAnnoDistinta

            Me.edCommento.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314015, "Commento"), 255, True)

            Me.edDataDist.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314014, "Data distinta"), True)
            Me.edDataSped.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314013, "Data spedizione"), True)

            Me.edCodVett.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 129055175458314012, "Codice vettore"), 304)

            Me.edTotColli.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314112, "Totale colli"), "0")
            Me.edTotPesonetto.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314113, "Totale peso netto"), Me.oApp.FormatQta)
            Me.edTotPesoLordo.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055175458314113, "Totale peso lordo"), Me.oApp.FormatQta)
            ' The three totals are shown but disabled, so the user cannot type into them.
            Me.edTotColli.Enabled = False
            Me.edTotPesonetto.Enabled = False
            Me.edTotPesoLordo.Enabled = False

            Me.tlbMain.NTSSetToolTip()

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' inizializza combo trasporto
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim tb As New DataTable
            ' This in-memory table of "cod"/"val" pairs is the source of the td_acuradi combo set
            ' up below. Salva writes "V" into td_acuradi, which is the code paired with "Vettore"
            ' here.
            tb.Columns.Add("cod", GetType(String))
            tb.Columns.Add("val", GetType(String))
            tb.Rows.Add(New Object() {"M", "Mittente"})
            tb.Rows.Add(New Object() {"D", "Destinatario"})
            tb.Rows.Add(New Object() {"V", "Vettore"})

            ' Grid rows can be deleted but not inserted or edited as whole rows. Per-column
            ' editing is set further down.
            Me.grvOrdini.NTSSetParam(Me.oMenu, "Griglia impegni")
            Me.grvOrdini.NTSAllowInsert = False
            Me.grvOrdini.NTSAllowUpdate = False
            Me.grvOrdini.NTSAllowDelete = True

            ' The grid stays enabled so its checkbox and sequence columns can be used, but it is
            ' skipped by the Tab key.
            Me.grOrdini.TabStop = False
            Me.grOrdini.Enabled = True


            Me.td_acuradi.NTSSetParamCMB(Me.oMenu, Me.oApp.Tr(Me, 129055178939669209, "Trasporto"), tb, "val", "cod")
            Me.td_totlordo.NTSSetParamNUM(Me.oMenu, Me.oApp.Tr(Me, 129055178939669211, "Totale"), Me.oApp.FormatImporti, 15)


            ' inizalizza i checkbox
            Me.xx_flsel.NTSSetParamCHK(Me.oMenu, Me.oApp.Tr(Me, 129055178939669210, "Sel"), "S", "N")
            Me.xx_flevaso.NTSSetParamCHK(Me.oMenu, Me.oApp.Tr(Me, 129055178939669810, "Evaso"), "S", "N")

            Me.ckClientiOrdini.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669212, "Clienti/Ordini"), "S", "N")
            Me.ckDestinatario.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669213, "Destinatario"), "S", "N")
            Me.ckEtichette.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669214, "Etichette"), "S", "N")
            Me.ckFileSpedizioniere.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669215, "File spedizioniere"), "S", "N")
            Me.ckFileSpedizioniere2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669215, "File spedizioniere"), "S", "N")
            Me.ckGiroConsegne.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669216, "Giro consegne"), "S", "N")
            Me.ckImballi.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669217, "Imballi"), "S", "N")
            Me.ckMiste.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669218, "Miste"), "S", "N")
            Me.ckMittente.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669219, "Mittente"), "S", "N")
            Me.ckTotali.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669220, "Totali"), "S", "N")
            Me.ckVettore.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669221, "Vettore"), "S", "N")
            Me.ckVini.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669222, "Vini"), "S", "N")
            Me.ckViniConfezioni.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055178939669223, "Vini/Confezioni"), "S", "N")

            '''''''''''''''''''''''''''''''''''''''''''''''''
            ' inizializza griglia ordini
            '''''''''''''''''''''''''''''''''''''''''''''''''

            Me.td_acuradi.Enabled = False
            Me.xx_flsel.Enabled = True
            Me.xx_flevaso.Enabled = False
            Me.xx_conto.Enabled = False
            Me.xx_vettor.Enabled = False
            Me.xx_sequenza.Enabled = True

            Me.td_anno.Enabled = False
            Me.td_conto.Enabled = False
            Me.td_datord.Enabled = False
            Me.td_numord.Enabled = False
            Me.td_serie.Enabled = False
            Me.td_totlordo.Enabled = False
            Me.td_vettor.Enabled = False

            ' Each column is tied to the data column of the same name. Salva reads xx_flsel,
            ' td_anno, td_serie and td_numord from TESTORD rows and writes td_vettor, xx_vettor
            ' and td_acuradi, so these names must stay in step with that code.
            Me.xx_flsel.FieldName = "xx_flsel"
            Me.xx_flevaso.FieldName = "xx_flevaso"
            Me.xx_conto.FieldName = "xx_conto"
            Me.xx_vettor.FieldName = "xx_vettor"
            Me.xx_sequenza.FieldName = "xx_sequenza"
            Me.td_anno.FieldName = "td_anno"
            Me.td_conto.FieldName = "td_conto"
            Me.td_datord.FieldName = "td_datord"
            Me.td_numord.FieldName = "td_numord"
            Me.td_serie.FieldName = "td_serie"
            Me.td_totlordo.FieldName = "td_totlordo"
            Me.td_vettor.FieldName = "td_vettor"

            Me.td_acuradi.FieldName = "td_acuradi"


            ' The script hook runs after all the defaults above, so settings a script applies here
            ' are not overwritten by this method.
            Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception

            GestErr(ex, Me)

        End Try

        Me.InitControlsBeginEndInit(Me, True)   'end

    End Sub

    ''' <summary>
    ''' Returns False when the entity cannot be created or its own Init fails. On the True path,
    ''' oCleDica is ready and the event handler is already attached, so InitControls can follow.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        Me.oCallParams = Param

        ' An empty Ditta means "not given", and the application's current company is used instead.
        If Ditta <> "" Then
            Me.DittaCorrente = Ditta
        Else
            Me.DittaCorrente = Me.oApp.Ditta
        End If

        Me.GctlTipoDoc = ""

        ' The designer controls exist only after this call, so every step below that touches
        ' controls or Size must stay after it.
        Me.InitializeComponent()

        ' fisso la minima dimensione della form
        Me.MinimumSize = Me.Size

        Dim sErr As String = ""
        Dim oTmp As Object = Nothing
        ' NTSIstanziaDll returns the new object in oTmp and an error text in sErr. On failure, the
        ' text is shown between "|" marks and Init stops before anything uses oCleDica.
        If Not CLN__STD.NTSIstanziaDll(Me.oApp.ServerDir, Me.oApp.NetDir, "BN15DICA", "BE15DICA", oTmp, sErr) Then
            Me.oApp.MsgBoxErr(oApp.Tr(Me, 128050437330625000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErr & "|"))
            Return False
        End If

        ' CType raises InvalidCastException if the created object is not a CLE15DICA. This line is
        ' outside any Try, so the exception reaches the caller of Init.
        Me.oCleDica = CType(oTmp, CLE15DICA)
        ' The handler is attached before the entity's Init, so events the entity raises while
        ' initialising already reach GestisciEventiEntity.
        AddHandler Me.oCleDica.RemoteEvent, AddressOf GestisciEventiEntity

        ' "TESTORD" is the table name that Salva later reads from both dsDica and dsShared.
        If Not Me.oCleDica.Init(Me.oApp, Me.NTSScript, Me.oMenu.oCleComm, "TESTORD") Then Return False


        Return True

    End Function

#End Region

#Region " bind "

    ''' <summary>
    ''' Each glyph path is the ChildImageDir folder plus a fixed file name, for example
    ''' ChildImageDir &amp; "\new.png" for tlbNuovo.
    ''' </summary>
    Public Overridable Sub LoadImage()

        Try
            Me.tlbNuovo.GlyphPath = Me.oApp.ChildImageDir & "\new.png"
            Me.tlbApri.GlyphPath = Me.oApp.ChildImageDir & "\open.png"
            Me.tlbCancella.GlyphPath = Me.oApp.ChildImageDir & "\delete.png"
            Me.tlbSalva.GlyphPath = Me.oApp.ChildImageDir & "\save.png"
            Me.tlbRipristina.GlyphPath = Me.oApp.ChildImageDir & "\restore.png"
            Me.tlbStampa.GlyphPath = Me.oApp.ChildImageDir & "\print.png"
            Me.tlbStampaVideo.GlyphPath = Me.oApp.ChildImageDir & "\prnscreen.png"
            Me.tlbGuida.GlyphPath = Me.oApp.ChildImageDir & "\help.png"
            Me.tlbEsci.GlyphPath = Me.oApp.ChildImageDir & "\exit.png"
            Me.tlbApriOrdine.GlyphPath = Me.oApp.ChildImageDir & "\ordini.png"
            Me.tlbAggiungiOrdine.GlyphPath = Me.oApp.ChildImageDir & "\recnew.png"
            Me.tlbRimuoviOrdine.GlyphPath = Me.oApp.ChildImageDir & "\recdelete.png"
            Me.tlbZoom.GlyphPath = Me.oApp.ChildImageDir & "\zoom.png"


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Existing bindings are cleared first, so each call starts from an empty set before dcDica is
    ''' bound. SetStato clears them again on Visualizzazione, so this must run again before a list
    ''' is shown.
    ''' </summary>
    Public Overridable Sub Bindcontrols()

        Try
            Me.NTSFormClearDataBinding(Me)
            Me.NTSFormAddDataBinding(Me.dcDica, Me)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try


    End Sub

#End Region

#Region " salva "

    ''' <summary>
    ''' True means the caller may go on: the list was saved, there was nothing to save, or the user
    ''' chose No while cancel was allowed. False means stop: the user cancelled, refused where no
    ''' cancel is offered, the out check failed, the save failed, or an exception occurred.
    ''' </summary>
    Public Overridable Function Salva(ByVal nStampa As Integer, ByVal bAllowCancel As Boolean) As Boolean

        Dim risp As DialogResult
        ' "U" is passed to SalvaDistinta for an existing list and "N" when the entity's bNew flag
        ' is set.
        Dim sStato As String = "U"

        Try

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' la vista e' gia chiusa
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Not Me.pnDistinta.Visible Then Return True

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' valido l'ultimo controllo in modifica o inserimento
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Me.ValidaLastControl()

            If Me.oCleDica.bNew Then
                sStato = "N"
            End If


            ' NumDistinta 0 means the entity holds no list yet. Number, year and comment then come
            ' from the header, while both dates become Today and the vendor becomes 0, ignoring
            ' those fields. Otherwise dates, vendor and comment are taken from the fields.
            If Me.oCleDica.NumDistinta = 0 Then

                Me.oCleDica.NumDistinta = Me.edNumDist.TextInt
                Me.oCleDica.AnnoDistinta = Me.edAnnoDis.TextInt
                Me.oCleDica.DataDistinta = Today
                Me.oCleDica.DataSpedizione = Today
                Me.oCleDica.CodVettore = 0
                Me.oCleDica.Commento = Me.edCommento.TextStr

            Else

                Me.oCleDica.DataDistinta = Me.edDataDist.TextData
                Me.oCleDica.DataSpedizione = Me.edDataSped.TextData
                Me.oCleDica.CodVettore = NTSCShort(Me.edCodVett.Text)
                Me.oCleDica.Commento = Me.edCommento.TextStr

            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Se ci sono cambiamenti chiedo se salvare
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Me.oCleDica.RecordIsChanged Then

                ' A failed GctlControllaOutNotEqual check aborts the save before any prompt is
                ' shown.
                If Not Me.GctlControllaOutNotEqual Then Return False

                ' With bAllowCancel the three answers map to False (Cancel), True without saving
                ' (No), or save (Yes). Without it, No returns False, so the caller stops.
                If bAllowCancel Then
                    risp = Me.oApp.MsgBoxInfoYesNoCancel_DefYes(Me.oApp.Tr(Me, 128776118412861000, "Salvo la distinta di carico?"))
                    If risp = DialogResult.Cancel Then Return False
                    If risp = DialogResult.No Then Return True
                Else
                    risp = Me.oApp.MsgBoxInfoYesNo_DefYes(Me.oApp.Tr(Me, 128776118412861001, "Salvo la distinta di carico?"))
                    If risp = DialogResult.No Then Return False
                End If

                If risp = DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' se l'utente sceglie di aggiornare l'ordine che viene spedito
                    ' da un vettore allora lo aggiorno
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If oCleDica.bAggiornaVettoreSalvataggio Then
                        For Each rw As System.Data.DataRow In Me.dsDica.Tables("TESTORD").Rows
                            If CLN__STD.NTSCStr(rw("xx_flsel")) = "S" Then
                                If oCleDica.AggiornaVettoreOrdine(CLN__STD.NTSCInt(rw("td_anno")), CLN__STD.NTSCStr(rw("td_serie")), CLN__STD.NTSCInt(rw("td_numord")), CLN__STD.NTSCShort(Me.edCodVett.Text)) Then
                                    rw("td_vettor") = Me.edCodVett.TextInt
                                    rw("xx_vettor") = Me.xxCodVett.Text
                                    rw("td_acuradi") = "V"
                                End If
                            End If
                        Next
                    End If

                    ' accetto tutte le modifiche, ora salvo su db
                    Me.oCleDica.dsShared.Tables("TESTORD").AcceptChanges()
                    ' salvo distinta di carico
                    If Not Me.oCleDica.SalvaDistinta(sStato) Then Return False

                    Me.GctlSaveConfigGrid()


                    ' Only nStampa = -1 returns the form to Visualizzazione after a save. Any
                    ' other value leaves the form in its current state.
                    If nStampa <> -1 Then

                    Else
                        Me.SetStato(StatoArchivio.Visualizzazione, False)
                    End If
                End If

            Else
                ' With no changes, the grid layout is still saved and the form closes the list.
                Me.GctlSaveConfigGrid()
                Me.SetStato(StatoArchivio.Visualizzazione, False)
            End If


            Return True

        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            ' Finally runs on every Return inside the Try as well, so the wait cursor set before
            ' saving never stays on.
            Me.Cursor = Cursors.Default
        End Try

        ' This line is reached only after an exception has been handled by GestErr.
        Return False

    End Function

#End Region

#Region " stato "

    ''' <summary>
    ''' Only Visualizzazione and Inserimento change anything; any other value leaves the form as it
    ''' is. In every case, the Finally block resets the cursors of the four dock areas.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nStato As Integer, ByVal bRicaricaGctlInStato1 As Boolean)

        Try

            Select Case nStato

                Case StatoArchivio.Visualizzazione

                    ' Hiding pnDistinta is what Salva and RipristinaDistinta read as "no list
                    ' open".
                    Me.pnDistinta.Visible = False
                    Me.pnDistinta2.Visible = False

                    Me.GctlSetVisEnab(Me.tlbNuovo, False)
                    Me.GctlSetVisEnab(Me.tlbApri, False)
                    Me.tlbApriOrdine.Enabled = False
                    Me.tlbAggiungiOrdine.Enabled = False
                    Me.tlbRimuoviOrdine.Enabled = False

                    Me.edNumDist.Enabled = True
                    Me.edAnnoDis.Visible = Me.oCleDica.bAnnoDistinta
                    Me.edAnnoDis.Enabled = True

                    ' The header is reset for a new search: year to the current year, number to
                    ' "0", and the entity's bNew flag to False.
                    Me.edAnnoDis.Text = Today.Year.ToString
                    oCleDica.bNew = False

                    Me.edNumDist.Text = "0"

                    Me.xxTipoStampa.Text = ""

                    ' The print options go back to their defaults, with only ckViniConfezioni
                    ' checked.
                    Me.ckViniConfezioni.Checked = True
                    Me.ckMiste.Checked = False
                    Me.ckClientiOrdini.Checked = False
                    Me.ckDestinatario.Checked = False
                    Me.ckEtichette.Checked = False
                    Me.ckGiroConsegne.Checked = False
                    Me.ckImballi.Checked = False
                    Me.ckTotali.Checked = False
                    Me.ckVettore.Checked = False
                    Me.ckVini.Checked = False
                    Me.ckFileSpedizioniere.Checked = False
                    Me.ckFileSpedizioniere2.Checked = False

                    Me.edCommento.Text = ""

                    ' Bindings are removed before dsDica is cleared, and dsDica is cleared only
                    ' when it has been created.
                    Me.NTSFormClearDataBinding(Me)

                    If Me.dsDica IsNot Nothing Then Me.dsDica.Clear()

                Case StatoArchivio.Inserimento

                    Me.pnDistinta.Visible = True
                    Me.pnDistinta2.Visible = True

                    ' The list number, and the year when years are in use, are locked while a list
                    ' is open.
                    Me.edNumDist.Enabled = False

                    If oCleDica.bAnnoDistinta Then Me.edAnnoDis.Enabled = False
                    ' Save, delete, restore, print and order buttons all go through GctlSetVisEnab
                    ' with False, while new and open are only disabled.
                    Me.GctlSetVisEnab(Me.tlbSalva, False)
                    Me.GctlSetVisEnab(Me.tlbCancella, False)
                    Me.GctlSetVisEnab(Me.tlbRipristina, False)
                    Me.GctlSetVisEnab(Me.tlbStampa, False)
                    Me.GctlSetVisEnab(Me.tlbStampaVideo, False)

                    Me.GctlSetVisEnab(Me.tlbApriOrdine, False)
                    Me.GctlSetVisEnab(Me.tlbAggiungiOrdine, False)
                    Me.GctlSetVisEnab(Me.tlbRimuoviOrdine, False)

                    Me.tlbNuovo.Enabled = False
                    Me.tlbApri.Enabled = False

                    Me.oCleDica.bHasChanges = True

            End Select

        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            Me.barDockControlTop.Cursor = Cursors.Default
            Me.barDockControlBottom.Cursor = Cursors.Default
            Me.barDockControlLeft.Cursor = Cursors.Default
            Me.barDockControlRight.Cursor = Cursors.Default
        End Try

    End Sub


    ' gestisco gli eventi scatenati dalla entity
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        ' Events are read twice. The first pass runs for every event and only matches
        ' "AGGBILANC:". The second runs only when IsMyThrowRemoteEvent is True and after the base
        ' handler. For example, "AGGRIGLIA:x|AGGBILANC:" splits into two entries, and only the
        ' first rebinds the grid.
        Dim nIndice As Integer = 0


        ' Events come as one string of "|"-separated entries, each opening with a 10-character
        ' code such as "AGGRIGLIA:". An entry shorter than 10 characters matches no code.
        If e.TipoEvento.Trim.Length >= 10 Then
            Dim aEventi As String() = e.TipoEvento.Split("|"c)


            For nIndice = 0 To aEventi.Length - 1

                Dim sEventi As String = Strings.Left(aEventi(nIndice), 10)

                ' gestisco gli eventi comuni a tutte le generazioni di stampa

                Select Case sEventi

                    Case "AGGBILANC:"

                End Select

            Next

        End If

        ' visualizza eventuali messagebox inviati dall'entity
        If Me.IsMyThrowRemoteEvent = False Then Exit Sub

        ' The base handler, which shows the entity's message boxes, is reached only for events
        ' where IsMyThrowRemoteEvent is True.
        MyBase.GestisciEventiEntity(sender, e)

        Try


            ' The second pass repeats the length guard because it is reached independently of the
            ' first block.
            If e.TipoEvento.Trim.Length < 10 Then Exit Sub

            Dim aEventi As String() = e.TipoEvento.Split("|"c)

            For nIndice = 0 To aEventi.Length - 1

                Dim sEventi As String = Strings.Left(aEventi(nIndice), 10)

                ' gestisco gli eventi comuni a tutte le generazioni di stampa
                Select Case sEventi
                    Case "AGGRIGLIA:"
                        ' DataTableCollection returns Nothing for a missing table name, so without
                        ' a "RIEPILOGO" table the grid source becomes Nothing.
                        Me.dcDicaSocio.DataSource = Me.dsDica.Tables("RIEPILOGO")

                    Case "AGGBILANC:"

                End Select

            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region

#Region " ripristina "

    ''' <summary>
    ''' A hidden panel returns True, as in Salva. No returns False so the caller keeps the open
    ''' list, and Yes returns whatever Ripristina reports.
    ''' </summary>
    Public Overridable Function RipristinaDistinta() As Boolean

        Dim bRet As Boolean = True

        Try

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' la vista e' gia chiusa
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Me.pnDistinta.Visible = False Then Return True

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' quando è in stato di 1 Inserimento o Modifica Calcola la
            ' maschera, preparo un ripristino dello stesso movimento
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Select Case Me.oApp.MsgBoxInfoYesNo_DefYes(Me.oApp.Tr(Me, 127791958928851250, "Ripristinare le modifiche apportate alla distinta di carico?"))
                Case System.Windows.Forms.DialogResult.No
                    bRet = False
                Case System.Windows.Forms.DialogResult.Yes

                    Me.Cursor = Cursors.WaitCursor

                    ' The wait cursor set just above is turned back to default in Finally,
                    ' whatever Ripristina returns or throws.
                    bRet = Me.Ripristina()

            End Select

        Catch ex As Exception

            GestErr(ex, Me)

            bRet = False

        Finally

            Me.Cursor = Cursors.Default

        End Try

        Return bRet

    End Function    ' ripristina

    ''' <summary>
    ''' The restore itself is done by the entity. Only when it succeeds is the form switched to
    ''' Visualizzazione and its header reset.
    ''' </summary>
    Public Overridable Function Ripristina() As Boolean

        Dim bRet As Boolean = True

        Try

            bRet = Me.oCleDica.RipristinaDistinta()

            If bRet Then

                ' ripristino OK, vado in stato 0
                Me.SetStato(StatoArchivio.Visualizzazione, False)

                Me.edNumDist.Text = "0"
                Me.edAnnoDis.Text = Today.Year.ToString
                ' Besides what SetStato already reset, the vendor code and description and both
                ' dates are reset here; the dates go to Today.
                Me.edCodVett.Text = "0"
                Me.xxCodVett.Text = ""
                Me.edCommento.Text = ""
                Me.edDataDist.TextData = Today
                Me.edDataSped.TextData = Today

                ' The "0" is selected so the next number typed replaces it.
                Me.edNumDist.SelectAll()

            End If

        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet

    End Function    ' ripristina


#End Region


End Class
