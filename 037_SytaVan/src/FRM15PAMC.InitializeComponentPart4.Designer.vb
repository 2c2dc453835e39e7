Partial Class FRM15PAMC
  Inherits SytaVan.FRM__CHIL

  Private Sub InitializeComponentPart4()
    Me.edPmc_vinocausale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edPmc_vinocausale.Properties.MaxLength = 65536
    Me.edPmc_vinocausale.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edPmc_vinocausale.Size = New System.Drawing.Size(124, 20)
    Me.lbXx_vinocausale.AutoEllipsis = True
    Me.lbXx_vinocausale.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_vinocausale.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbXx_vinocausale.Location = New System.Drawing.Point(276, 48)
    Me.lbXx_vinocausale.Name = "lbXx_vinocausale"
    Me.lbXx_vinocausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.ClientEdge
    Me.lbXx_vinocausale.Size = New System.Drawing.Size(380, 20)
    Me.lbXx_vinocausale.UseMnemonic = False
    Me.lbXx_vinocod.AutoEllipsis = True
    Me.lbXx_vinocod.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_vinocod.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbXx_vinocod.Location = New System.Drawing.Point(276, 24)
    Me.lbXx_vinocod.Name = "lbXx_vinocod"
    Me.lbXx_vinocod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.ClientEdge
    Me.lbXx_vinocod.Size = New System.Drawing.Size(380, 20)
    Me.lbXx_vinocod.UseMnemonic = False
    Me.lbPmc_vinocod.BackColor = System.Drawing.Color.Transparent
    Me.lbPmc_vinocod.Location = New System.Drawing.Point(4, 24)
    Me.lbPmc_vinocod.Name = "lbPmc_vinocod"
    Me.lbPmc_vinocod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Panel3D
    Me.lbPmc_vinocod.Size = New System.Drawing.Size(140, 20)
    Me.lbPmc_vinocod.Text = "Articolo"
    Me.lbPmc_vinocod.UseMnemonic = False
    Me.edPmc_vinocod.Cursor = System.Windows.Forms.Cursors.Default
    Me.edPmc_vinocod.EditValue = ""
    Me.edPmc_vinocod.Location = New System.Drawing.Point(148, 24)
    Me.edPmc_vinocod.Name = "edPmc_vinocod"
    Me.edPmc_vinocod.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edPmc_vinocod.Properties.Appearance.Options.UseBackColor = True
    Me.edPmc_vinocod.Properties.Appearance.Options.UseTextOptions = True
    Me.edPmc_vinocod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edPmc_vinocod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edPmc_vinocod.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edPmc_vinocod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edPmc_vinocod.Properties.MaxLength = 65536
    Me.edPmc_vinocod.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edPmc_vinocod.Size = New System.Drawing.Size(124, 20)
    Me.lbPmc_vinogiorni.BackColor = System.Drawing.Color.Transparent
    Me.lbPmc_vinogiorni.Location = New System.Drawing.Point(4, 72)
    Me.lbPmc_vinogiorni.Name = "lbPmc_vinogiorni"
    Me.lbPmc_vinogiorni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Panel3D
    Me.lbPmc_vinogiorni.Size = New System.Drawing.Size(140, 20)
    Me.lbPmc_vinogiorni.Text = "Giorni"
    Me.lbPmc_vinogiorni.UseMnemonic = False
    Me.edPmc_vinogiorni.Cursor = System.Windows.Forms.Cursors.Default
    Me.edPmc_vinogiorni.EditValue = "0"
    Me.edPmc_vinogiorni.Location = New System.Drawing.Point(148, 72)
    Me.edPmc_vinogiorni.Name = "edPmc_vinogiorni"
    Me.edPmc_vinogiorni.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edPmc_vinogiorni.Properties.Appearance.Options.UseBackColor = True
    Me.edPmc_vinogiorni.Properties.Appearance.Options.UseTextOptions = True
    Me.edPmc_vinogiorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edPmc_vinogiorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edPmc_vinogiorni.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edPmc_vinogiorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edPmc_vinogiorni.Properties.MaxLength = 65536
    Me.edPmc_vinogiorni.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edPmc_vinogiorni.Size = New System.Drawing.Size(124, 20)
    Me.lbXx_pigiatocausalecar.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_pigiatocausalecar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbXx_pigiatocausalecar.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbXx_pigiatocausalecar.Location = New System.Drawing.Point(924, 100)
    Me.lbXx_pigiatocausalecar.Name = "lbXx_pigiatocausalecar"
    Me.lbXx_pigiatocausalecar.Size = New System.Drawing.Size(396, 20)
    Me.lbXx_pigiatocausalecar.UseMnemonic = False
    Me.lbXx_pigiatocausalecar.Visible = False
    Me.lbXx_pigiatocausale.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_pigiatocausale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbXx_pigiatocausale.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbXx_pigiatocausale.Location = New System.Drawing.Point(924, 124)
    Me.lbXx_pigiatocausale.Name = "lbXx_pigiatocausale"
    Me.lbXx_pigiatocausale.Size = New System.Drawing.Size(396, 20)
    Me.lbXx_pigiatocausale.UseMnemonic = False
    Me.lbXx_pigiatocausale.Visible = False
    Me.edPmc_pigiatocod.Cursor = System.Windows.Forms.Cursors.Default
    Me.edPmc_pigiatocod.EditValue = ""
    Me.edPmc_pigiatocod.Location = New System.Drawing.Point(772, 76)
    Me.edPmc_pigiatocod.Name = "edPmc_pigiatocod"
    Me.edPmc_pigiatocod.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edPmc_pigiatocod.Properties.Appearance.Options.UseBackColor = True
    Me.edPmc_pigiatocod.Properties.Appearance.Options.UseTextOptions = True
    Me.edPmc_pigiatocod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edPmc_pigiatocod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edPmc_pigiatocod.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edPmc_pigiatocod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edPmc_pigiatocod.Properties.MaxLength = 65536
    Me.edPmc_pigiatocod.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edPmc_pigiatocod.Size = New System.Drawing.Size(144, 20)
    Me.edPmc_pigiatocod.Visible = False
    Me.edPmc_pigiatocausale.Cursor = System.Windows.Forms.Cursors.Default
    Me.edPmc_pigiatocausale.EditValue = "0"
    Me.edPmc_pigiatocausale.Location = New System.Drawing.Point(772, 124)
    Me.edPmc_pigiatocausale.Name = "edPmc_pigiatocausale"
    Me.edPmc_pigiatocausale.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edPmc_pigiatocausale.Properties.Appearance.Options.UseBackColor = True
    Me.edPmc_pigiatocausale.Properties.Appearance.Options.UseTextOptions = True
    Me.edPmc_pigiatocausale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edPmc_pigiatocausale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edPmc_pigiatocausale.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edPmc_pigiatocausale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edPmc_pigiatocausale.Properties.MaxLength = 65536
    Me.edPmc_pigiatocausale.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edPmc_pigiatocausale.Size = New System.Drawing.Size(84, 20)
    Me.edPmc_pigiatocausale.Visible = False
    Me.lbPmc_pigiatocod.BackColor = System.Drawing.Color.Transparent
    Me.lbPmc_pigiatocod.Location = New System.Drawing.Point(704, 76)
    Me.lbPmc_pigiatocod.Name = "lbPmc_pigiatocod"
    Me.lbPmc_pigiatocod.Size = New System.Drawing.Size(48, 20)
    Me.lbPmc_pigiatocod.Text = "Articolo"
    Me.lbPmc_pigiatocod.UseMnemonic = False
    Me.lbPmc_pigiatocod.Visible = False
    Me.lbXx_pigiatocod.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_pigiatocod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbXx_pigiatocod.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbXx_pigiatocod.Location = New System.Drawing.Point(924, 76)
    Me.lbXx_pigiatocod.Name = "lbXx_pigiatocod"
    Me.lbXx_pigiatocod.Size = New System.Drawing.Size(396, 20)
    Me.lbXx_pigiatocod.UseMnemonic = False
    Me.lbXx_pigiatocod.Visible = False
    Me.NtsBarManager1.AllowCustomization = False
    Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
    Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
    Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
    Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
    Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
    Me.NtsBarManager1.Form = Me
    Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbPrimo, Me.tlbPrecedente, Me.tlbSuccessivo, Me.tlbUltimo, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbSimulazione, Me.tlbStampa, Me.tlbStampavideo, Me.tlbEsci, Me.tlbGuida})
    Me.NtsBarManager1.MaxItemId = 14
    Me.tlbMain.BarName = "tlbMain"
    Me.tlbMain.DockCol = 0
    Me.tlbMain.DockRow = 0
    Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrimo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrecedente), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSuccessivo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbUltimo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampavideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
    Me.tlbMain.OptionsBar.AllowQuickCustomization = False
    Me.tlbMain.OptionsBar.DisableClose = True
    Me.tlbMain.OptionsBar.DrawDragBorder = False
    Me.tlbMain.OptionsBar.UseWholeRow = True
    Me.tlbMain.Text = "tlbMain"
    Me.tlbNuovo.Caption = "Nuovo"
    Me.tlbNuovo.Id = 0
    Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
    Me.tlbNuovo.Name = "tlbNuovo"
    Me.tlbNuovo.Visible = True
    Me.tlbSalva.Caption = "Aggiorna"
    Me.tlbSalva.Id = 1
    Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
    Me.tlbSalva.Name = "tlbSalva"
    Me.tlbSalva.Visible = True
    Me.tlbRipristina.Caption = "Ripristina"
    Me.tlbRipristina.Id = 3
    Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
    Me.tlbRipristina.Name = "tlbRipristina"
    Me.tlbRipristina.Visible = True
    Me.tlbCancella.Caption = "Cancella"
    Me.tlbCancella.Id = 2
    Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
    Me.tlbCancella.Name = "tlbCancella"
    Me.tlbCancella.Visible = True
    Me.tlbZoom.Caption = "Zoom"
    Me.tlbZoom.Id = 4
    Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
    Me.tlbZoom.Name = "tlbZoom"
    Me.tlbZoom.Visible = True
    Me.tlbPrimo.Caption = "Primo"
    Me.tlbPrimo.Id = 5
    Me.tlbPrimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
    Me.tlbPrimo.Name = "tlbPrimo"
    Me.tlbPrimo.Visible = True
    Me.tlbPrecedente.Caption = "Precedente"
    Me.tlbPrecedente.Id = 6
    Me.tlbPrecedente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
    Me.tlbPrecedente.Name = "tlbPrecedente"
    Me.tlbPrecedente.Visible = True
    Me.tlbSuccessivo.Caption = "Successivo"
    Me.tlbSuccessivo.Id = 7
    Me.tlbSuccessivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
    Me.tlbSuccessivo.Name = "tlbSuccessivo"
    Me.tlbSuccessivo.Visible = True
    Me.tlbUltimo.Caption = "Ultimo"
    Me.tlbUltimo.Id = 8
    Me.tlbUltimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
    Me.tlbUltimo.Name = "tlbUltimo"
    Me.tlbUltimo.Visible = True
    Me.tlbStrumenti.Caption = "Strumenti"
    Me.tlbStrumenti.Id = 22
    Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSimulazione, True)})
    Me.tlbStrumenti.Name = "tlbStrumenti"
    Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.tlbStrumenti.Visible = True
    Me.tlbImpostaStampante.Caption = "Imposta stampante"
    Me.tlbImpostaStampante.Id = 25
    Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
    Me.tlbImpostaStampante.Visible = True
    Me.tlbSimulazione.Caption = "Simulazione calcolo"
    Me.tlbSimulazione.Id = 26
    Me.tlbSimulazione.Name = "tlbSimulazione"
    Me.tlbSimulazione.Visible = True
    Me.tlbStampa.Caption = "Stampa"
    Me.tlbStampa.Id = 9
    Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
    Me.tlbStampa.Name = "tlbStampa"
    Me.tlbStampa.Visible = True
    Me.tlbStampavideo.Caption = "StampaVideo"
    Me.tlbStampavideo.Id = 10
    Me.tlbStampavideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
    Me.tlbStampavideo.Name = "tlbStampavideo"
    Me.tlbStampavideo.Visible = True
    Me.tlbGuida.Caption = "Guida"
    Me.tlbGuida.Id = 13
    Me.tlbGuida.Name = "tlbGuida"
    Me.tlbGuida.Visible = True
    Me.tlbEsci.Caption = "Esci"
    Me.tlbEsci.Id = 12
    Me.tlbEsci.Name = "tlbEsci"
    Me.tlbEsci.Visible = True
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Manager = Me.NtsBarManager1
    Me.barDockControlTop.Size = New System.Drawing.Size(698, 20)
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 518)
    Me.barDockControlBottom.Manager = Me.NtsBarManager1
    Me.barDockControlBottom.Size = New System.Drawing.Size(698, 0)
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
    Me.barDockControlLeft.Manager = Me.NtsBarManager1
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 498)
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(698, 20)
    Me.barDockControlRight.Manager = Me.NtsBarManager1
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 498)
    Me.ClientSize = New System.Drawing.Size(698, 518)
    Me.Controls.Add(Me.pn15Gradi)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.MaximizeBox = False
    Me.Name = "FRM15PAMC"
    Me.Text = "PARAMETRI MOVIMENTI DI CANTINA"
    CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pn15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pn15Gradi.ResumeLayout(False)
    CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.NtsPanel1.ResumeLayout(False)
    Me.fl15Gradi.ResumeLayout(False)
    CType(Me.fmPrincipale, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmPrincipale.ResumeLayout(False)
    CType(Me.edPmc_codart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_tipobf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_pigiatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_acquisto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmPigiato, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmPigiato.ResumeLayout(False)
    CType(Me.edPmc_pigiatocausalecar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_tipobfsvinatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_tipobfsfecciatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_tipobfpigiatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmRaspi, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmRaspi.ResumeLayout(False)
    CType(Me.edPmc_graspicausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_graspicod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_graspigiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_graspiperc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmMostoKG, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmMostoKG.ResumeLayout(False)
    CType(Me.edPmc_mostokgcausalecar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_mostokgcausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_mostokgcod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmVinaccia, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmVinaccia.ResumeLayout(False)
    CType(Me.edPmc_vinacciacausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinacciacod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinacciagiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NtsTextBoxNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinacciaperc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmMPF, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmMPF.ResumeLayout(False)
    CType(Me.edPmc_mostocausalecar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_mostocausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_mostocod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_mostogiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_massavolmpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckPmc_aggmassavolmpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckPmc_aggvascampf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmFeccia1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmFeccia1.ResumeLayout(False)
    CType(Me.edPmc_feccia1causale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia1cod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia1giorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia1perc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmVinonuovo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmVinonuovo.ResumeLayout(False)
    CType(Me.edPmc_vinofercausalecar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinofercausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinofercod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinofergiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_massavol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckPmc_aggmassavol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckPmc_aggvasca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmFeccia2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmFeccia2.ResumeLayout(False)
    CType(Me.edPmc_feccia2causale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia2cod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia2giorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_feccia2perc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmVino, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmVino.ResumeLayout(False)
    CType(Me.edPmc_vinocausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinocod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_vinogiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_pigiatocod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edPmc_pigiatocausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
