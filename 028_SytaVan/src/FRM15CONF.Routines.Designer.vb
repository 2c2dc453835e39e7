Partial Class FRM15CONF
    Inherits SytaVan.FRM__CHIL

    Public Overridable Sub InitControls()
        Me.InitControlsBeginEndInit(Me, False)
        Try
            LoadImage()
            Me.tlbMain.NTSSetToolTip()

            'carico combo qualità uva
            Dim oDt As New DataTable
            oDt.Columns.Add("cod", GetType(String))
            oDt.Columns.Add("val", GetType(String))
            oDt.Rows.Add(New Object() {"O", "Ottima"})
            oDt.Rows.Add(New Object() {"B", "Buona"})
            oDt.Rows.Add(New Object() {"M", "Mediocre"})
            oDt.Rows.Add(New Object() {"S", "Scarsa"})
            oDt.Rows.Add(New Object() {"P", "Pessima"})
            oDt.Rows.Add(New Object() {"E", "Selezione"})

            Me.cbcu_qualitauva.DataSource = oDt
            Me.cbcu_qualitauva.ValueMember = "cod"
            Me.cbcu_qualitauva.DisplayMember = "val"

            'carico centro di raccolta
            Dim oDTCentri As New DataTable
            oCleConf.LeggiCentriRaccolta(oDTCentri)
            Me.cbcu_centro.DataSource = oDTCentri
            Me.cbcu_centro.ValueMember = "tb_codhhra"
            Me.cbcu_centro.DisplayMember = "tb_deshhra"
            oCleConf.CentroRaccolta = CLN__STD.NTSCShort(Me.cbcu_centro.SelectedValue)

            'inizializzazione controlli
            Me.edcu_datareg.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314001, "Data registrazione"), True)
            Me.edcu_conto.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055175458314002, "Codice socio"), 5)
            Me.cbcu_centro.NTSSetParam(oApp.Tr(Me, 129055175458314003, "Centro di raccolta"))
            Me.edcu_codart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055175458314004, "Codice uva"), 1, True)
            Me.edcu_anno.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314005, "Anno registrazione"), "0", 4, 0, 2099)
            Me.edcu_numreg.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314006, "Numero registrazione"), "0", 9, 0, 999999999)
            Me.edcu_tipodoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314007, "Tipo documento"), 1, True)
            Me.edcu_numdoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314008, "Numero documento"), "0", 9, 0, 999999999)
            Me.edcu_datadoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314009, "Data documento"), True)
            Me.edcu_datadoc.TabStop = False
            Me.edcu_numdoc.TabStop = False
            Me.edcu_tipodoc.TabStop = False
            Me.edcu_note.TabStop = False
            Me.edcu_rifnumdoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314078, "Numero documento"), "0", 9, 0, 999999999)
            Me.edcu_rifanno.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314079, "Anno documento"), "0", 4, 0, 9999)
            Me.edcu_riftipork.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314080, "Tipo documento"), 1, True)
            Me.edcu_rifserie.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314081, "Serie documento"), 1, True)
            Me.cbcu_qualitauva.NTSSetParam(oApp.Tr(Me, 129055175458314010, "Qualità uva"))
            Me.edcu_lordo.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314011, "Peso lordo kg"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edcu_tara.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314012, "Peso tara kg"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edcu_netto.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314013, "Peso netto kg"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edcu_gradouva.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314014, "Grado uva"), oApp.FormatImporti, 5, 0, 99)
            Me.edcu_note.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314015, "Note"), 50, True)
            Me.ckcu_flagcontolavoro.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314016, "Conto lavorazione"), "S", "N")
            Me.gconferito.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055175458314017, "Conferito totale"), oApp.FormatImporti, 13)
            Me.gdisponibile.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055175458314018, "Disponibile totale"), oApp.FormatImporti, 13)
            Me.edXx_consegnato.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314019, "Consegnato"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edXx_disponibile.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314020, "Disponibile"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edXx_residuo.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314021, "Residuo"), oApp.FormatImporti, 13, -99999999999D, 99999999999D)
            Me.edXx_superoammesso.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314022, "Supero ammesso"), oApp.FormatImporti, 13, 0, 99999999999D)
            Me.edXx_articoloprincipale.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314023, "Articolo principale"), 18, True)
            Me.edXx_articolosupero.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314024, "Articolo supero"), 18, True)
            Me.edPesoBilancia.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314025, "Peso bilancia"), oApp.FormatImporti, 13, 0, 99999999999D)

            Me.grvSocio.NTSSetParam(oMenu, "Griglia riepilogo socio")
            Me.grvSocio.NTSAllowInsert = False
            Me.grvSocio.NTSAllowUpdate = False
            Me.grvSocio.NTSAllowDelete = False
            Me.grSocio.TabStop = False
            Me.grSocio.Enabled = True

            Me.edcu_numreg.NTSForzaVisZoom = True

            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        'creazione entity
        InitializeComponent()
        Me.MinimumSize = Me.Size
        Dim sErrore As String = ""
        Dim oExtEnt As Object = Nothing
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15CONF", "BE15CONF", oExtEnt, sErrore, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128050437330625000, "ERRORE in fase di creazione Entity:" & vbCrLf & _
                           "|" & sErrore & "|"))
            Return False
        End If
        oCleConf = CType(oExtEnt, CLE15CONF)
        AddHandler oCleConf.RemoteEvent, AddressOf Me.GestisciEventiEntity
        'inizializzazione entity TEMPORANEA
        If Not oCleConf.Init(oApp, Me.NTSScript, oMenu.oCleComm, "MOVHHCONF", False, "", "") Then Return False

        Return True
    End Function

    Public Overridable Sub LoadImage()
        Me.tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
        Me.tlbApri.GlyphPath = oApp.ChildImageDir & "\open.png"
        Me.tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
        Me.tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
        Me.tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
        Me.tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
        Me.tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
        Me.tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
        Me.tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
        Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
        Me.tlbPesoBilancia.GlyphPath = oApp.ChildImageDir & "\elabora.png"
    End Sub

    Public Overridable Sub Bindcontrols()
        Try
            Me.NTSFormClearDataBinding(Me)
            Me.edcu_anno.NTSDbField = "movhhconf.cu_anno"
            Me.edcu_codart.NTSDbField = "movhhconf.cu_codart"
            Me.edcu_conto.NTSDbField = "movhhconf.cu_conto"
            Me.edcu_datadoc.NTSDbField = "movhhconf.cu_datadoc"
            Me.edcu_datareg.NTSDbField = "movhhconf.cu_datareg"
            Me.edcu_numdoc.NTSDbField = "movhhconf.cu_numdoc"
            Me.edcu_numreg.NTSDbField = "movhhconf.cu_numreg"
            Me.edcu_tipodoc.NTSDbField = "movhhconf.cu_tipodoc"
            Me.lbxx_codart.NTSDbField = "movhhconf.xx_codart"
            Me.lbxx_conto.NTSDbField = "movhhconf.xx_conto"
            Me.edcu_lordo.NTSDbField = "movhhconf.cu_lordo"
            Me.edcu_tara.NTSDbField = "movhhconf.cu_tara"
            Me.edcu_netto.NTSDbField = "movhhconf.cu_netto"
            Me.edcu_gradouva.NTSDbField = "movhhconf.cu_gradouva"
            Me.cbcu_qualitauva.NTSDbField = "movhhconf.cu_qualitauva"
            Me.edXx_articolosupero.NTSDbField = "movhhconf.xx_articolosupero"
            Me.edXx_disponibile.NTSDbField = "movhhconf.xx_disponibile"
            Me.edXx_consegnato.NTSDbField = "movhhconf.xx_consegnato"
            Me.edXx_residuo.NTSDbField = "movhhconf.xx_residuo"
            Me.edXx_articoloprincipale.NTSDbField = "movhhconf.xx_articoloprincipale"
            Me.edXx_superoammesso.NTSDbField = "movhhconf.xx_superoammesso"
            Me.edcu_note.NTSDbField = "movhhconf.cu_note"
            Me.ckcu_flagcontolavoro.NTSText.NTSDbField = "movhhconf.cu_flagcontolavoro"
            Me.edcu_riftipork.NTSDbField = "movhhconf.cu_riftipork"
            Me.edcu_rifanno.NTSDbField = "movhhconf.cu_rifanno"
            Me.edcu_rifserie.NTSDbField = "movhhconf.cu_rifserie"
            Me.edcu_rifnumdoc.NTSDbField = "movhhconf.cu_rifnumdoc"
            Me.grSocio.DataSource = Me.dcConfSocio
            Me.NTSFormAddDataBinding(Me.dcConf, Me)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Function Salva(ByVal nStampa As Integer, ByVal bAllowCancel As Boolean) As Boolean
        Dim sNew As String = "U"

        Try
            If Not Me.edcu_conto.Visible Then
                Return True
            End If

            Me.ValidaLastControl()

            'se record nuovo
            If oCleConf.bNew Then
                sNew = "N"
            End If

            'se il record è modificato o nuovo
            If oCleConf.RecordIsChanged Then
                If Not Me.GctlControllaOutNotEqual Then
                    Return False
                End If

                'chiedo se voglio salvarlo
                Dim nRet As System.Windows.Forms.DialogResult
                If bAllowCancel Then
                    nRet = oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 128776118412861000, _
                                                                    "Salvo il conferimento?"))
                    If nRet = DialogResult.Cancel Then
                        Return False
                    End If
                    If nRet = DialogResult.No Then
                        Return True
                    End If
                Else
                    nRet = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128776118412861001, _
                                                                    "Salvo il conferimento?"))
                    If nRet = DialogResult.No Then
                        Return False
                    End If
                End If

                'genero movimento come da tracciato
                If nRet = DialogResult.Yes Then

                    'salva dell'entity
                    Me.Cursor = Cursors.WaitCursor

                    oCleConf.dsShared.Tables("MOVHHCONF").AcceptChanges()
                    If Not oCleConf.SalvaConferimento(sNew, CLN__STD.NTSCInt(Me.edcu_anno.Text), CLN__STD.NTSCInt(Me.cbcu_centro.SelectedValue), CLN__STD.NTSCInt(Me.edcu_numreg.Text)) Then Return False

                    Me.GctlSaveConfigGrid()

                    If nStampa <> -1 Then
                        SetStato(0, False)
                    Else
                        SetStato(0, False)
                        Me.edcu_numreg.Text = 0
                        Me.edcu_numreg.SelectAll()
                    End If
                End If
            Else
                'se il record non è modificato controllo lo stato dei controlli per 
                'vedere se devo salvare il template del documento se l'hanno modificato
                Me.GctlSaveConfigGrid()
                SetStato(0, False)
                Me.edcu_numreg.Text = 0
                Me.edcu_numreg.SelectAll()
            End If

            Return True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            Return False
        Finally
            'ripristino il cursore
            Me.Cursor = Cursors.Default
        End Try

        Return True
    End Function

    Public Overridable Sub SetStato(ByVal nStato As Integer, ByVal bRicaricaGctlInStato1 As Boolean)

        Try
            Select Case nStato
                Case 0
                    Me.fmDocumento.Visible = False
                    Me.fmDocumentoGenerato.Visible = False
                    Me.fmTestata.Visible = False
                    Me.pnMovimento.Visible = False
                    Me.fmRegistrazione.Enabled = True
                    Dim oDt As New DataTable()
                    oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", oDt, "", "", "")
                    Me.edcu_anno.Text = CLN__STD.NTSCInt(oDt.Rows(0)("tb_escomp")).ToString
                    Me.tlbSalva.Enabled = False
                    Me.tlbCancella.Enabled = False
                    Me.tlbRipristina.Enabled = False
                    Me.tlbStampa.Enabled = False
                    Me.tlbStampaVideo.Enabled = False
                    Me.tlbPesoBilancia.Enabled = False
                    Me.GctlSetVisEnab(Me.tlbNuovo, False)
                    Me.GctlSetVisEnab(Me.tlbApri, False)
                    oCleConf.bNew = False


                    Me.edcu_datareg.EditValue = Today.ToShortDateString
                    Me.edcu_numreg.Text = "0"
                    Me.edcu_numreg.SelectAll()
                    Me.edcu_numreg.Focus()

                Case 1
                    Me.fmDocumento.Visible = True
                    Me.fmDocumentoGenerato.Visible = True
                    Me.fmDocumentoGenerato.Enabled = False
                    Me.fmTestata.Visible = True
                    Me.pnMovimento.Visible = True
                    Me.fmRegistrazione.Enabled = False
                    Me.GctlSetVisEnab(Me.tlbSalva, False)
                    Me.GctlSetVisEnab(Me.tlbCancella, False)
                    Me.GctlSetVisEnab(Me.tlbRipristina, False)
                    Me.GctlSetVisEnab(Me.tlbStampa, False)
                    Me.GctlSetVisEnab(Me.tlbStampaVideo, False)
                    Me.tlbNuovo.Enabled = False
                    Me.tlbApri.Enabled = False

                    If oCleConf.PDB_AttivaModifiche OrElse CLN__STD.NTSCDec(dsConf.Tables("MOVHHCONF").Rows(0)("cu_netto")) = 0 Then
                        Me.fmPeso.Enabled = True
                        Me.fmSituazioneSocio.Enabled = True
                        Me.fmDocumento.Enabled = True
                        Me.fmTestata.Enabled = True
                    Else
                        Me.fmPeso.Enabled = False
                        Me.fmSituazioneSocio.Enabled = False
                        Me.fmDocumento.Enabled = False
                        Me.fmTestata.Enabled = False
                    End If
                    If oCleConf.PDB_IndirizzoIPBilancia > "" Then
                        Me.fmBilancia.Visible = True
                        Me.tlbPesoBilancia.Enabled = True
                        Me.edPesoBilancia.Enabled = False
                    Else
                        Me.fmBilancia.Visible = False
                        Me.tlbPesoBilancia.Enabled = False
                    End If

                    Me.edcu_conto.SelectAll()
                    Me.edcu_conto.Focus()

            End Select

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        Finally
            Me.barDockControlTop.Cursor = Cursors.Default
            Me.barDockControlBottom.Cursor = Cursors.Default
            Me.barDockControlLeft.Cursor = Cursors.Default
            Me.barDockControlRight.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Dim sEventi() As String
        Dim nIndice As Integer = 0

        'gestione letture bilancia
        If e.TipoEvento.Trim.Length >= 10 Then
            sEventi = e.TipoEvento.Split("|"c)
            For nIndice = 0 To sEventi.Length - 1
                Select Case Strings.Left(sEventi(nIndice), 10)
                    Case "AGGBILANC:"
                        Me.edPesoBilancia.Text = CLN__STD.NTSCDec(sEventi(nIndice).Substring(11)).ToString
                End Select
            Next
        End If

        If Not IsMyThrowRemoteEvent() Then Return

        MyBase.GestisciEventiEntity(sender, e)
        Try
            If e.TipoEvento.Trim.Length < 10 Then Exit Sub

            sEventi = e.TipoEvento.Split("|"c)
            For nIndice = 0 To sEventi.Length - 1
                Select Case Strings.Left(sEventi(nIndice), 10)

                    Case "AGGRIGLIA:"
                        dcConfSocio.DataSource = dsConf.Tables("RIEPILOGO")
                        grSocio.DataSource = dcConfSocio

                        'evento di lettura della bilancia
                    Case "AGGBILANC:"
                        Me.edPesoBilancia.Text = CLN__STD.NTSCDec(sEventi(nIndice).Substring(11)).ToString
                End Select
            Next

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Function RipristinaConferimento() As Boolean
        RipristinaConferimento = True

        Try
            If Not Me.edcu_conto.Visible Then
                Return True
            End If

            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791958928851250, _
                                                                "Ripristinare le modifiche apportate al conferimento?"))

                Case DialogResult.No
                    Return False
                Case DialogResult.Yes
                    Me.Cursor = Cursors.WaitCursor

                    Return Ripristina()
            End Select

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            Return False
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    Public Overridable Function Ripristina() As Boolean
        Ripristina = True
        Try
            Ripristina = oCleConf.RipristinaConferimento

            If Ripristina Then
                SetStato(0, False)
                Me.edcu_numreg.Text = 0
                Me.edcu_numreg.SelectAll()
            End If

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            Return False
        End Try

    End Function

End Class
