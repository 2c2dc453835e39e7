Partial Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15DICN))
        '_edNum10
        '
        Me.edNum10.Name = "edNum10"
        Me.edNum10.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum10.Properties.Appearance.Options.UseBackColor = True
        Me.edNum10.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum10.Properties.MaxLength = 65536
        Me.edNum10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum10.Size = New System.Drawing.Size(84, 20)
        '
        '_edSerie05
        '
        Me.edSerie05.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie05.Location = New System.Drawing.Point(92, 114)
        Me.edSerie05.Name = "edSerie05"
        Me.edSerie05.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie05.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie05.Properties.MaxLength = 65536
        Me.edSerie05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie05.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc05
        '
        Me.lbRagsoc05.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc05.Location = New System.Drawing.Point(117, 114)
        Me.lbRagsoc05.Name = "lbRagsoc05"
        Me.lbRagsoc05.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc05.UseMnemonic = False
        '
        '_edNum06
        '
        Me.edNum06.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum06.EditValue = "0"
        Me.edNum06.Location = New System.Drawing.Point(3, 141)
        Me.edNum06.Name = "edNum06"
        Me.edNum06.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum06.Properties.Appearance.Options.UseBackColor = True
        Me.edNum06.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum06.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum06.Properties.MaxLength = 65536
        Me.edNum06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum06.Size = New System.Drawing.Size(84, 20)
        '
        '_edSerie06
        '
        Me.edSerie06.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie06.Location = New System.Drawing.Point(92, 141)
        Me.edSerie06.Name = "edSerie06"
        Me.edSerie06.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie06.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie06.Properties.MaxLength = 65536
        Me.edSerie06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie06.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc06
        '
        Me.lbRagsoc06.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc06.Location = New System.Drawing.Point(117, 141)
        Me.lbRagsoc06.Name = "lbRagsoc06"
        Me.lbRagsoc06.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc06.UseMnemonic = False
        '
        '_edNum07
        '
        Me.edNum07.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum07.EditValue = "0"
        Me.edNum07.Location = New System.Drawing.Point(3, 168)
        Me.edNum07.Name = "edNum07"
        Me.edNum07.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum07.Properties.Appearance.Options.UseBackColor = True
        Me.edNum07.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum07.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum07.Properties.MaxLength = 65536
        Me.edNum07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum07.Size = New System.Drawing.Size(84, 20)
        '
        '_edSerie07
        '
        Me.edSerie07.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie07.Location = New System.Drawing.Point(92, 168)
        Me.edSerie07.Name = "edSerie07"
        Me.edSerie07.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie07.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie07.Properties.MaxLength = 65536
        Me.edSerie07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie07.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc07
        '
        Me.lbRagsoc07.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc07.Location = New System.Drawing.Point(117, 168)
        Me.lbRagsoc07.Name = "lbRagsoc07"
        Me.lbRagsoc07.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc07.UseMnemonic = False
        '
        '_edNum08
        '
        Me.edNum08.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum08.EditValue = "0"
        Me.edNum08.Location = New System.Drawing.Point(3, 195)
        Me.edNum08.Name = "edNum08"
        Me.edNum08.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum08.Properties.Appearance.Options.UseBackColor = True
        Me.edNum08.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum08.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum08.Properties.MaxLength = 65536
        Me.edNum08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum08.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc09
        '
        Me.lbRagsoc09.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc09.Location = New System.Drawing.Point(117, 222)
        Me.lbRagsoc09.Name = "lbRagsoc09"
        Me.lbRagsoc09.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc09.UseMnemonic = False
        '
        '_edSerie08
        '
        Me.edSerie08.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie08.Location = New System.Drawing.Point(92, 195)
        Me.edSerie08.Name = "edSerie08"
        Me.edSerie08.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie08.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie08.Properties.MaxLength = 65536
        Me.edSerie08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie08.Size = New System.Drawing.Size(20, 20)
        '
        '_edSerie09
        '
        Me.edSerie09.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie09.Location = New System.Drawing.Point(92, 222)
        Me.edSerie09.Name = "edSerie09"
        Me.edSerie09.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie09.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie09.Properties.MaxLength = 65536
        Me.edSerie09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie09.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc08
        '
        Me.lbRagsoc08.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc08.Location = New System.Drawing.Point(117, 195)
        Me.lbRagsoc08.Name = "lbRagsoc08"
        Me.lbRagsoc08.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc08.UseMnemonic = False
        '
        '_edNum09
        '
        Me.edNum09.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum09.EditValue = "0"
        Me.edNum09.Location = New System.Drawing.Point(3, 222)
        Me.edNum09.Name = "edNum09"
        Me.edNum09.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum09.Properties.Appearance.Options.UseBackColor = True
        Me.edNum09.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum09.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum09.Properties.MaxLength = 65536
        Me.edNum09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum09.Size = New System.Drawing.Size(84, 20)
        '
        'pnSelezione
        '
        Me.pnSelezione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSelezione.Appearance.Options.UseBackColor = True
        Me.pnSelezione.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSelezione.Controls.Add(Me.fmSelezioneImpegni)
        Me.pnSelezione.Controls.Add(Me.fmDataImpegni)
        Me.pnSelezione.Controls.Add(Me.fmClienti)
        Me.pnSelezione.Controls.Add(Me.fmSelezione)
        Me.pnSelezione.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnSelezione.Location = New System.Drawing.Point(0, 112)
        Me.pnSelezione.Name = "pnSelezione"
        Me.pnSelezione.Size = New System.Drawing.Size(911, 112)
        '
        'fmSelezioneImpegni
        '
        Me.fmSelezioneImpegni.AllowDrop = True
        Me.fmSelezioneImpegni.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSelezioneImpegni.Appearance.Options.UseBackColor = True
        Me.fmSelezioneImpegni.Controls.Add(Me.edSerieA)
        Me.fmSelezioneImpegni.Controls.Add(Me.rbAlcuniNumeri)
        Me.fmSelezioneImpegni.Controls.Add(Me.edSerieDa)
        Me.fmSelezioneImpegni.Controls.Add(Me.edNumA)
        Me.fmSelezioneImpegni.Controls.Add(Me.edNumDa)
        Me.fmSelezioneImpegni.Controls.Add(Me.rbTuttiNumeri)
        Me.fmSelezioneImpegni.Controls.Add(Me.NtsLabel1)
        Me.fmSelezioneImpegni.Controls.Add(Me.NtsLabel2)
        Me.fmSelezioneImpegni.Location = New System.Drawing.Point(683, 6)
        Me.fmSelezioneImpegni.Name = "fmSelezioneImpegni"
        Me.fmSelezioneImpegni.Size = New System.Drawing.Size(223, 101)
        Me.fmSelezioneImpegni.Text = "NUMERO IMPEGNI"
        '
        '_edSerieA
        '
        Me.edSerieA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerieA.Location = New System.Drawing.Point(154, 74)
        Me.edSerieA.Name = "edSerieA"
        Me.edSerieA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerieA.Properties.Appearance.Options.UseBackColor = True
        Me.edSerieA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerieA.Properties.MaxLength = 65536
        Me.edSerieA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerieA.Size = New System.Drawing.Size(42, 20)
        '
        'rbAlcuniNumeri
        '
        Me.rbAlcuniNumeri.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbAlcuniNumeri.Location = New System.Drawing.Point(10, 51)
        Me.rbAlcuniNumeri.Name = "rbAlcuniNumeri"
        Me.rbAlcuniNumeri.NTSPictureChecked = ""
        Me.rbAlcuniNumeri.NTSPictureUnchecked = ""
        Me.rbAlcuniNumeri.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbAlcuniNumeri.Properties.Appearance.Options.UseBackColor = True
        Me.rbAlcuniNumeri.Properties.Caption = ""
        Me.rbAlcuniNumeri.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbAlcuniNumeri.Properties.PictureChecked = CType(resources.GetObject("rbAlcuniNumeri.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbAlcuniNumeri.Properties.PictureUnchecked = CType(resources.GetObject("rbAlcuniNumeri.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbAlcuniNumeri.Size = New System.Drawing.Size(21, 24)
        '
        'rbTuttiNumeri
        '
        Me.rbTuttiNumeri.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTuttiNumeri.Location = New System.Drawing.Point(10, 25)
        Me.rbTuttiNumeri.Name = "rbTuttiNumeri"
        Me.rbTuttiNumeri.NTSBordeStyle = NTSCTL.NTSRadioButton.NTSBorderStyle.ClassicBorder3D
        Me.rbTuttiNumeri.NTSPictureChecked = ""
        Me.rbTuttiNumeri.NTSPictureUnchecked = ""
        Me.rbTuttiNumeri.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbTuttiNumeri.Properties.Appearance.Options.UseBackColor = True
        Me.rbTuttiNumeri.Properties.Caption = "Tutti"
        Me.rbTuttiNumeri.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbTuttiNumeri.Properties.PictureChecked = CType(resources.GetObject("rbTuttiNumeri.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbTuttiNumeri.Properties.PictureUnchecked = CType(resources.GetObject("rbTuttiNumeri.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbTuttiNumeri.Size = New System.Drawing.Size(92, 24)
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(29, 53)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = NTSCTL.NTSLabel.NTSBorderStyle.ClassicBorder3D
        Me.NtsLabel1.Size = New System.Drawing.Size(30, 17)
        Me.NtsLabel1.Text = "Da:"
        Me.NtsLabel1.UseMnemonic = False
        '
        'NtsLabel2
        '
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Location = New System.Drawing.Point(29, 77)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = NTSCTL.NTSLabel.NTSBorderStyle.ClassicBorder3D
        Me.NtsLabel2.Size = New System.Drawing.Size(21, 17)
        Me.NtsLabel2.Text = "A:"
        Me.NtsLabel2.UseMnemonic = False
        '
        'fmDataImpegni
        '
        Me.fmDataImpegni.AllowDrop = True
        Me.fmDataImpegni.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDataImpegni.Appearance.Options.UseBackColor = True
        Me.fmDataImpegni.Controls.Add(Me.rbAlcuneDate)
        Me.fmDataImpegni.Controls.Add(Me.rbTutteDate)
        Me.fmDataImpegni.Controls.Add(Me.lbDadata)
        Me.fmDataImpegni.Controls.Add(Me.edDataDa)
        Me.fmDataImpegni.Controls.Add(Me.lbAdata)
        Me.fmDataImpegni.Controls.Add(Me.edDataA)
        Me.fmDataImpegni.Location = New System.Drawing.Point(454, 6)
        Me.fmDataImpegni.Name = "fmDataImpegni"
        Me.fmDataImpegni.Size = New System.Drawing.Size(223, 101)
        Me.fmDataImpegni.Text = "DATA IMPEGNI"
        '
        'rbAlcuneDate
        '
        Me.rbAlcuneDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbAlcuneDate.Location = New System.Drawing.Point(10, 51)
        Me.rbAlcuneDate.Name = "rbAlcuneDate"
        Me.rbAlcuneDate.NTSPictureChecked = ""
        Me.rbAlcuneDate.NTSPictureUnchecked = ""
        Me.rbAlcuneDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbAlcuneDate.Properties.Appearance.Options.UseBackColor = True
        Me.rbAlcuneDate.Properties.Caption = ""
        Me.rbAlcuneDate.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbAlcuneDate.Properties.PictureChecked = CType(resources.GetObject("rbAlcuneDate.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbAlcuneDate.Properties.PictureUnchecked = CType(resources.GetObject("rbAlcuneDate.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbAlcuneDate.Size = New System.Drawing.Size(21, 24)
        '
        'rbTutteDate
        '
        Me.rbTutteDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTutteDate.Location = New System.Drawing.Point(10, 25)
        Me.rbTutteDate.Name = "rbTutteDate"
        Me.rbTutteDate.NTSBordeStyle = NTSCTL.NTSRadioButton.NTSBorderStyle.ClassicBorder3D
        Me.rbTutteDate.NTSPictureChecked = ""
        Me.rbTutteDate.NTSPictureUnchecked = ""
        Me.rbTutteDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbTutteDate.Properties.Appearance.Options.UseBackColor = True
        Me.rbTutteDate.Properties.Caption = "Qualsiasi"
        Me.rbTutteDate.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbTutteDate.Properties.PictureChecked = CType(resources.GetObject("rbTutteDate.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbTutteDate.Properties.PictureUnchecked = CType(resources.GetObject("rbTutteDate.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbTutteDate.Size = New System.Drawing.Size(92, 24)
        '
        'fmClienti
        '
        Me.fmClienti.AllowDrop = True
        Me.fmClienti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmClienti.Appearance.Options.UseBackColor = True
        Me.fmClienti.Controls.Add(Me.rbAlcuniClienti)
        Me.fmClienti.Controls.Add(Me.rbTuttiClienti)
        Me.fmClienti.Controls.Add(Me.lbDaconto)
        Me.fmClienti.Controls.Add(Me.edContoDa)
        Me.fmClienti.Controls.Add(Me.edContoA)
        Me.fmClienti.Controls.Add(Me.lbAconto)
        Me.fmClienti.Location = New System.Drawing.Point(236, 6)
        Me.fmClienti.Name = "fmClienti"
        Me.fmClienti.Size = New System.Drawing.Size(214, 101)
        Me.fmClienti.Text = "CLIENTI"
        '
        'rbAlcuniClienti
        '
        Me.rbAlcuniClienti.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbAlcuniClienti.Location = New System.Drawing.Point(10, 51)
        Me.rbAlcuniClienti.Name = "rbAlcuniClienti"
        Me.rbAlcuniClienti.NTSPictureChecked = ""
        Me.rbAlcuniClienti.NTSPictureUnchecked = ""
        Me.rbAlcuniClienti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbAlcuniClienti.Properties.Appearance.Options.UseBackColor = True
        Me.rbAlcuniClienti.Properties.Caption = ""
        Me.rbAlcuniClienti.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbAlcuniClienti.Properties.PictureChecked = CType(resources.GetObject("rbAlcuniClienti.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbAlcuniClienti.Properties.PictureUnchecked = CType(resources.GetObject("rbAlcuniClienti.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbAlcuniClienti.Size = New System.Drawing.Size(21, 24)
        '
        'rbTuttiClienti
        '
        Me.rbTuttiClienti.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTuttiClienti.Location = New System.Drawing.Point(10, 25)
        Me.rbTuttiClienti.Name = "rbTuttiClienti"
        Me.rbTuttiClienti.NTSBordeStyle = NTSCTL.NTSRadioButton.NTSBorderStyle.ClassicBorder3D
        Me.rbTuttiClienti.NTSPictureChecked = ""
        Me.rbTuttiClienti.NTSPictureUnchecked = ""
        Me.rbTuttiClienti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbTuttiClienti.Properties.Appearance.Options.UseBackColor = True
        Me.rbTuttiClienti.Properties.Caption = "Tutti"
        Me.rbTuttiClienti.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbTuttiClienti.Properties.PictureChecked = CType(resources.GetObject("rbTuttiClienti.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbTuttiClienti.Properties.PictureUnchecked = CType(resources.GetObject("rbTuttiClienti.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbTuttiClienti.Size = New System.Drawing.Size(92, 24)
        '
        'fmSelezione
        '
        Me.fmSelezione.AllowDrop = True
        Me.fmSelezione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSelezione.Appearance.Options.UseBackColor = True
        Me.fmSelezione.Controls.Add(Me.ckDatiContabili)
        Me.fmSelezione.Controls.Add(Me.ckTutto)
        Me.fmSelezione.Location = New System.Drawing.Point(6, 5)
        Me.fmSelezione.Name = "fmSelezione"
        Me.fmSelezione.Size = New System.Drawing.Size(224, 102)
        Me.fmSelezione.Text = "SELEZIONE"
        '
        'ckDatiContabili
        '
        Me.ckDatiContabili.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDatiContabili.Location = New System.Drawing.Point(14, 52)
        Me.ckDatiContabili.Name = "ckDatiContabili"
        Me.ckDatiContabili.NTSBordeStyle = NTSCTL.NTSCheckBox.NTSBorderStyle.ClassicBorder3D
        Me.ckDatiContabili.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDatiContabili.Properties.Appearance.Options.UseBackColor = True
        Me.ckDatiContabili.Properties.Caption = "Visualizza dati contabili sintetici"
        Me.ckDatiContabili.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckDatiContabili.Properties.PictureChecked = CType(resources.GetObject("ckDatiContabili.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckDatiContabili.Properties.PictureUnchecked = CType(resources.GetObject("ckDatiContabili.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckDatiContabili.Size = New System.Drawing.Size(204, 24)
        '
        'ckTutto
        '
        Me.ckTutto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTutto.Location = New System.Drawing.Point(14, 25)
        Me.ckTutto.Name = "ckTutto"
        Me.ckTutto.NTSBordeStyle = NTSCTL.NTSCheckBox.NTSBorderStyle.ClassicBorder3D
        Me.ckTutto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTutto.Properties.Appearance.Options.UseBackColor = True
        Me.ckTutto.Properties.Caption = "Considera tutti gli impegni"
        Me.ckTutto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckTutto.Properties.PictureChecked = CType(resources.GetObject("ckTutto.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckTutto.Properties.PictureUnchecked = CType(resources.GetObject("ckTutto.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckTutto.Size = New System.Drawing.Size(183, 24)
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSeleziona.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSeleziona.Location = New System.Drawing.Point(4, 36)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(156, 26)
        Me.cmdSeleziona.Text = "Sel. per N° ordine e procedi"
        '
        'FRM15DICN
        '
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(911, 539)
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.pnSelezione)
        Me.Controls.Add(Me.pnTop)
        Me.MinimizeBox = False
        Me.Name = "FRM15DICN"
        Me.Text = "NUOVA DISTINTA DI CARICO"
        CType(dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        CType(fmEstremiDistinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEstremiDistinta.ResumeLayout(False)
        CType(rbDefinitiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rbProva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edDataDis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNumDis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edAnnoDis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNumDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNumA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerieDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnCommandbutton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCommandbutton.ResumeLayout(False)
        CType(pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(pnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        CType(fmElencoImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmElencoImpegni.ResumeLayout(False)
        CType(pnImpegni4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpegni4.ResumeLayout(False)
        CType(edNum31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnImpegni2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpegni2.ResumeLayout(False)
        CType(edNum11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnImpegni3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpegni3.ResumeLayout(False)
        CType(edSerie30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnImpegni1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImpegni1.ResumeLayout(False)
        CType(edNum04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edSerie09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(edNum09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnSelezione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSelezione.ResumeLayout(False)
        CType(fmSelezioneImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSelezioneImpegni.ResumeLayout(False)
        CType(edSerieA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rbAlcuniNumeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rbTuttiNumeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fmDataImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDataImpegni.ResumeLayout(False)
        CType(rbAlcuneDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rbTutteDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fmClienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmClienti.ResumeLayout(False)
        CType(rbAlcuniClienti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rbTuttiClienti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fmSelezione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSelezione.ResumeLayout(False)
        CType(ckDatiContabili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckTutto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
