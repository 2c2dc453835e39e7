Imports SytaVan.CLN__STD
Imports SytaVan.CLN_VEND.CLN__VEND
Imports SytaVan.CLS_AccredArticoli.CLS__ACCREDARTICOLI
Imports SytaVan.CLS_CALENDARIO_pr
Imports SytaVan.CLS_ESDOC

Partial Class FRM15ACTL
	Inherits FRM__CHIL

	Private Sub InitializeComponentPart10()
		Me.NtsLabel19.Size = New System.Drawing.Size(184, 20)
		Me.NtsLabel19.Text = "Informazioni sui sigilli"
		Me.NtsLabel19.UseMnemonic = False
		Me.NtsLabel20.BackColor = System.Drawing.Color.Transparent
		Me.NtsLabel20.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.NtsLabel20.Location = New System.Drawing.Point(4, 72)
		Me.NtsLabel20.Name = "NtsLabel20"
		Me.NtsLabel20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.GroupBox
		Me.NtsLabel20.Size = New System.Drawing.Size(184, 20)
		Me.NtsLabel20.Text = "Identificazione commerc. dei sigilli"
		Me.NtsLabel20.UseMnemonic = False
		Me.NtsLabel21.BackColor = System.Drawing.Color.Transparent
		Me.NtsLabel21.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.NtsLabel21.Location = New System.Drawing.Point(4, 48)
		Me.NtsLabel21.Name = "NtsLabel21"
		Me.NtsLabel21.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.GroupBox
		Me.NtsLabel21.Size = New System.Drawing.Size(184, 20)
		Me.NtsLabel21.Text = "Identificativo trasporto"
		Me.NtsLabel21.UseMnemonic = False
		Me.NtsLabel22.BackColor = System.Drawing.Color.Transparent
		Me.NtsLabel22.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.NtsLabel22.Location = New System.Drawing.Point(4, 24)
		Me.NtsLabel22.Name = "NtsLabel22"
		Me.NtsLabel22.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.GroupBox
		Me.NtsLabel22.Size = New System.Drawing.Size(184, 20)
		Me.NtsLabel22.Text = "Unità di trasporto"
		Me.NtsLabel22.UseMnemonic = False
		Me.tpGeneraFile.AllowDrop = True
		Me.tpGeneraFile.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
		Me.tpGeneraFile.Appearance.Header.Options.UseFont = True
		Me.tpGeneraFile.Controls.Add(Me.pnGeneraFile)
		Me.tpGeneraFile.Enable = True
		Me.tpGeneraFile.Name = "tpGeneraFile"
		Me.tpGeneraFile.Size = New System.Drawing.Size(983, 435)
		Me.tpGeneraFile.Text = "Prepara file"
		Me.pnGeneraFile.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGeneraFile.Controls.Add(Me.lboxOperazioni)
		Me.pnGeneraFile.Controls.Add(Me.fmFiltri)
		Me.pnGeneraFile.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnGeneraFile.Location = New System.Drawing.Point(0, 0)
		Me.pnGeneraFile.Name = "pnGeneraFile"
		Me.pnGeneraFile.Size = New System.Drawing.Size(983, 435)
		Me.tpStampaRegistro.AllowDrop = True
		Me.tpStampaRegistro.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
		Me.tpStampaRegistro.Appearance.Header.Options.UseFont = True
		Me.tpStampaRegistro.Controls.Add(Me.pnStampaRegistro)
		Me.tpStampaRegistro.Enable = True
		Me.tpStampaRegistro.Name = "tpStampaRegistro"
		Me.tpStampaRegistro.Size = New System.Drawing.Size(983, 435)
		Me.tpStampaRegistro.Text = "Stampa registro"
		Me.ClientSize = New System.Drawing.Size(985, 511)
		Me.Controls.Add(Me.NtsPanel1)
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.Name = "FRM15ACTL"
		Me.Text = "PREPARAZIONE FILE TELEMATICO ACCISE"
		CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmFiltri, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmFiltri.ResumeLayout(False)
		CType(Me.opTipoStampa1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.opTipoStampa0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbTipoDeposito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckOperazioniAnonime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckOmettiNominativi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckDefinitiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_tipobf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edTb_codmaga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnStampaRegistro, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnStampaRegistro.ResumeLayout(False)
		CType(Me.edGasolioRiscaldamentoScaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioRiscaldamentoScaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAutotrazioneScaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAutotrazioneScaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAutotrazioneCaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAutotrazioneCaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAgricoloScaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAgricoloScaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAgricoloCaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edGasolioAgricoloCaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edKeroseneScaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edKeroseneScaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edKeroseneCaricoLT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edKeroseneCaricoKG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edProgrKerosene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edProgrGasolioAgricolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edProgrGasolioAutotrazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckAggiornaProgressivi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lboxOperazioni, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.NtsPanel1.ResumeLayout(False)
		CType(Me.tcAccise, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tcAccise.ResumeLayout(False)
		Me.tpEDAS.ResumeLayout(False)
		Me.flEDAS.ResumeLayout(False)
		CType(Me.fmDocumento, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmDocumento.ResumeLayout(False)
		CType(Me.cbTipoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edAnnoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edSerieDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmTestataDoc, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmTestataDoc.ResumeLayout(False)
		CType(Me.edUfficioDestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbTipoDestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_vettor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_coddest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_oriniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_dtiniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edEt_conto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edet_datdoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmRigheDoc, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmRigheDoc.ResumeLayout(False)
		CType(Me.grRighe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grvRighe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmDatiEDAS, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmDatiEDAS.ResumeLayout(False)
		CType(Me.edNomeConducente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edCognomeConducente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edCodiceSpeditore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbModTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbTipoSpeditore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbResponsabileTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edDurataTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbUMTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbTipoMessaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckNessunVersamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckTrasportoRinfusa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ckInvioDifferito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmVersamento, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmVersamento.ResumeLayout(False)
		CType(Me.edImportoVersamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edCodicePagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edDataVersamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edIDTelematicoVersamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edCodiceFiscaleSoggettoObbligato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edCodiceFiscaleProprietario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fmTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fmTrasporto.ResumeLayout(False)
		CType(Me.edPesoAVuoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edInformazioniAggiuntive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edInformazioniSigilli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edIdentificazioneSigilli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.edIdentificativoTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cbUnitaTrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tpGeneraFile.ResumeLayout(False)
		CType(Me.pnGeneraFile, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGeneraFile.ResumeLayout(False)
		Me.tpStampaRegistro.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
