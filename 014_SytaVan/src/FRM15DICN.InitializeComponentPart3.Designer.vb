Partial Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart3()
        edNum18.EditValue = "0"
        edNum18.Location = New System.Drawing.Point(3, 195)
        edNum18.Name = "edNum18"
        edNum18.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum18.Properties.Appearance.Options.UseBackColor = True
        edNum18.Properties.Appearance.Options.UseTextOptions = True
        edNum18.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum18.Properties.MaxLength = 65536
        edNum18.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum18.Size = New System.Drawing.Size(84, 20)

        edNum15.Cursor = System.Windows.Forms.Cursors.Default
        edNum15.EditValue = "0"
        edNum15.Location = New System.Drawing.Point(2, 114)
        edNum15.Name = "edNum15"
        edNum15.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum15.Properties.Appearance.Options.UseBackColor = True
        edNum15.Properties.Appearance.Options.UseTextOptions = True
        edNum15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum15.Properties.MaxLength = 65536
        edNum15.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum15.Size = New System.Drawing.Size(84, 20)

        lbRagsoc17.BackColor = System.Drawing.Color.Transparent
        lbRagsoc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc17.Location = New System.Drawing.Point(117, 168)
        lbRagsoc17.Name = "lbRagsoc17"
        lbRagsoc17.Size = New System.Drawing.Size(100, 22)
        lbRagsoc17.UseMnemonic = False

        pnImpegni3.Appearance.BackColor = System.Drawing.Color.Transparent
        pnImpegni3.Appearance.Options.UseBackColor = True
        pnImpegni3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnImpegni3.Controls.Add(Me.lbRagsoc30)
        pnImpegni3.Controls.Add(Me.edSerie30)
        pnImpegni3.Controls.Add(Me.edNum30)
        pnImpegni3.Controls.Add(Me.lbRagsoc29)
        pnImpegni3.Controls.Add(Me.edSerie29)
        pnImpegni3.Controls.Add(Me.edNum29)
        pnImpegni3.Controls.Add(Me.lbRagsoc28)
        pnImpegni3.Controls.Add(Me.edSerie28)
        pnImpegni3.Controls.Add(Me.edNum28)
        pnImpegni3.Controls.Add(Me.lbRagsoc27)
        pnImpegni3.Controls.Add(Me.edSerie27)
        pnImpegni3.Controls.Add(Me.edNum27)
        pnImpegni3.Controls.Add(Me.lbRagsoc26)
        pnImpegni3.Controls.Add(Me.edSerie26)
        pnImpegni3.Controls.Add(Me.edNum26)
        pnImpegni3.Controls.Add(Me.lbRagsoc25)
        pnImpegni3.Controls.Add(Me.edSerie25)
        pnImpegni3.Controls.Add(Me.edNum25)
        pnImpegni3.Controls.Add(Me.lbRagsoc24)
        pnImpegni3.Controls.Add(Me.edSerie24)
        pnImpegni3.Controls.Add(Me.edNum24)
        pnImpegni3.Controls.Add(Me.lbRagsoc23)
        pnImpegni3.Controls.Add(Me.edSerie23)
        pnImpegni3.Controls.Add(Me.edNum23)
        pnImpegni3.Controls.Add(Me.lbRagsoc22)
        pnImpegni3.Controls.Add(Me.edSerie22)
        pnImpegni3.Controls.Add(Me.edNum22)
        pnImpegni3.Controls.Add(Me.lbRagsoc21)
        pnImpegni3.Controls.Add(Me.edNum21)
        pnImpegni3.Controls.Add(Me.edSerie21)
        pnImpegni3.Location = New System.Drawing.Point(449, 22)
        pnImpegni3.Name = "pnImpegni3"
        pnImpegni3.Size = New System.Drawing.Size(222, 285)

        lbRagsoc30.BackColor = System.Drawing.Color.Transparent
        lbRagsoc30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc30.Location = New System.Drawing.Point(117, 249)
        lbRagsoc30.Name = "lbRagsoc30"
        lbRagsoc30.Size = New System.Drawing.Size(100, 22)
        lbRagsoc30.UseMnemonic = False

        edSerie30.Cursor = System.Windows.Forms.Cursors.Default
        edSerie30.Location = New System.Drawing.Point(92, 249)
        edSerie30.Name = "edSerie30"
        edSerie30.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie30.Properties.Appearance.Options.UseBackColor = True
        edSerie30.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie30.Properties.MaxLength = 65536
        edSerie30.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie30.Size = New System.Drawing.Size(20, 20)

        edNum30.Cursor = System.Windows.Forms.Cursors.Default
        edNum30.EditValue = "0"
        edNum30.Location = New System.Drawing.Point(3, 249)
        edNum30.Name = "edNum30"
        edNum30.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum30.Properties.Appearance.Options.UseBackColor = True
        edNum30.Properties.Appearance.Options.UseTextOptions = True
        edNum30.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum30.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum30.Properties.MaxLength = 65536
        edNum30.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum30.Size = New System.Drawing.Size(84, 20)

        lbRagsoc29.BackColor = System.Drawing.Color.Transparent
        lbRagsoc29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc29.Location = New System.Drawing.Point(117, 222)
        lbRagsoc29.Name = "lbRagsoc29"
        lbRagsoc29.Size = New System.Drawing.Size(100, 22)
        lbRagsoc29.UseMnemonic = False

        edSerie29.Cursor = System.Windows.Forms.Cursors.Default
        edSerie29.Location = New System.Drawing.Point(92, 222)
        edSerie29.Name = "edSerie29"
        edSerie29.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie29.Properties.Appearance.Options.UseBackColor = True
        edSerie29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie29.Properties.MaxLength = 65536
        edSerie29.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie29.Size = New System.Drawing.Size(20, 20)

        edNum29.Cursor = System.Windows.Forms.Cursors.Default
        edNum29.EditValue = "0"
        edNum29.Location = New System.Drawing.Point(3, 222)
        edNum29.Name = "edNum29"
        edNum29.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum29.Properties.Appearance.Options.UseBackColor = True
        edNum29.Properties.Appearance.Options.UseTextOptions = True
        edNum29.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum29.Properties.MaxLength = 65536
        edNum29.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum29.Size = New System.Drawing.Size(84, 20)

        lbRagsoc28.BackColor = System.Drawing.Color.Transparent
        lbRagsoc28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc28.Location = New System.Drawing.Point(117, 195)
        lbRagsoc28.Name = "lbRagsoc28"
        lbRagsoc28.Size = New System.Drawing.Size(100, 22)
        lbRagsoc28.UseMnemonic = False

        edSerie28.Cursor = System.Windows.Forms.Cursors.Default
        edSerie28.Location = New System.Drawing.Point(92, 195)
        edSerie28.Name = "edSerie28"
        edSerie28.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie28.Properties.Appearance.Options.UseBackColor = True
        edSerie28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie28.Properties.MaxLength = 65536
        edSerie28.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie28.Size = New System.Drawing.Size(20, 20)

        edNum28.Cursor = System.Windows.Forms.Cursors.Default
        edNum28.EditValue = "0"
        edNum28.Location = New System.Drawing.Point(3, 195)
        edNum28.Name = "edNum28"
        edNum28.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum28.Properties.Appearance.Options.UseBackColor = True
        edNum28.Properties.Appearance.Options.UseTextOptions = True
        edNum28.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum28.Properties.MaxLength = 65536
        edNum28.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum28.Size = New System.Drawing.Size(84, 20)

        lbRagsoc27.BackColor = System.Drawing.Color.Transparent
        lbRagsoc27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc27.Location = New System.Drawing.Point(117, 168)
        lbRagsoc27.Name = "lbRagsoc27"
        lbRagsoc27.Size = New System.Drawing.Size(100, 22)
        lbRagsoc27.UseMnemonic = False

        edSerie27.Cursor = System.Windows.Forms.Cursors.Default
        edSerie27.Location = New System.Drawing.Point(92, 168)
        edSerie27.Name = "edSerie27"
        edSerie27.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie27.Properties.Appearance.Options.UseBackColor = True
        edSerie27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie27.Properties.MaxLength = 65536
        edSerie27.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie27.Size = New System.Drawing.Size(20, 20)

        edNum27.Cursor = System.Windows.Forms.Cursors.Default
        edNum27.EditValue = "0"
        edNum27.Location = New System.Drawing.Point(3, 168)
        edNum27.Name = "edNum27"
        edNum27.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum27.Properties.Appearance.Options.UseBackColor = True
        edNum27.Properties.Appearance.Options.UseTextOptions = True
        edNum27.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum27.Properties.MaxLength = 65536
        edNum27.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum27.Size = New System.Drawing.Size(84, 20)

        lbRagsoc26.BackColor = System.Drawing.Color.Transparent
        lbRagsoc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc26.Location = New System.Drawing.Point(117, 141)
        lbRagsoc26.Name = "lbRagsoc26"
        lbRagsoc26.Size = New System.Drawing.Size(100, 22)
        lbRagsoc26.UseMnemonic = False

        edSerie26.Cursor = System.Windows.Forms.Cursors.Default
        edSerie26.Location = New System.Drawing.Point(92, 141)
        edSerie26.Name = "edSerie26"
        edSerie26.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie26.Properties.Appearance.Options.UseBackColor = True
        edSerie26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie26.Properties.MaxLength = 65536
        edSerie26.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie26.Size = New System.Drawing.Size(20, 20)

        edNum26.Cursor = System.Windows.Forms.Cursors.Default
        edNum26.EditValue = "0"
        edNum26.Location = New System.Drawing.Point(3, 141)
        edNum26.Name = "edNum26"
        edNum26.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum26.Properties.Appearance.Options.UseBackColor = True
        edNum26.Properties.Appearance.Options.UseTextOptions = True
        edNum26.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum26.Properties.MaxLength = 65536
        edNum26.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum26.Size = New System.Drawing.Size(84, 20)

        lbRagsoc25.BackColor = System.Drawing.Color.Transparent
        lbRagsoc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc25.Location = New System.Drawing.Point(117, 114)
        lbRagsoc25.Name = "lbRagsoc25"
        lbRagsoc25.Size = New System.Drawing.Size(100, 22)
        lbRagsoc25.UseMnemonic = False

        edSerie25.Cursor = System.Windows.Forms.Cursors.Default
        edSerie25.Location = New System.Drawing.Point(92, 114)
        edSerie25.Name = "edSerie25"
        edSerie25.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie25.Properties.Appearance.Options.UseBackColor = True
        edSerie25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie25.Properties.MaxLength = 65536
        edSerie25.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie25.Size = New System.Drawing.Size(20, 20)

        edNum25.Cursor = System.Windows.Forms.Cursors.Default
        edNum25.EditValue = "0"
        edNum25.Location = New System.Drawing.Point(3, 114)
        edNum25.Name = "edNum25"
        edNum25.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum25.Properties.Appearance.Options.UseBackColor = True
        edNum25.Properties.Appearance.Options.UseTextOptions = True
        edNum25.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum25.Properties.MaxLength = 65536
        edNum25.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum25.Size = New System.Drawing.Size(84, 20)

        lbRagsoc24.BackColor = System.Drawing.Color.Transparent
        lbRagsoc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc24.Location = New System.Drawing.Point(117, 87)
        lbRagsoc24.Name = "lbRagsoc24"
        lbRagsoc24.Size = New System.Drawing.Size(100, 22)
        lbRagsoc24.UseMnemonic = False

        edSerie24.Cursor = System.Windows.Forms.Cursors.Default
        edSerie24.Location = New System.Drawing.Point(92, 87)
        edSerie24.Name = "edSerie24"
        edSerie24.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie24.Properties.Appearance.Options.UseBackColor = True
        edSerie24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie24.Properties.MaxLength = 65536
        edSerie24.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie24.Size = New System.Drawing.Size(20, 20)

        edNum24.Cursor = System.Windows.Forms.Cursors.Default
        edNum24.EditValue = "0"
        edNum24.Location = New System.Drawing.Point(3, 87)
        edNum24.Name = "edNum24"
        edNum24.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum24.Properties.Appearance.Options.UseBackColor = True
        edNum24.Properties.Appearance.Options.UseTextOptions = True
        edNum24.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum24.Properties.MaxLength = 65536
        edNum24.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum24.Size = New System.Drawing.Size(84, 20)

        lbRagsoc23.BackColor = System.Drawing.Color.Transparent
        lbRagsoc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc23.Location = New System.Drawing.Point(117, 60)
        lbRagsoc23.Name = "lbRagsoc23"
        lbRagsoc23.Size = New System.Drawing.Size(100, 22)
        lbRagsoc23.UseMnemonic = False

        edSerie23.Cursor = System.Windows.Forms.Cursors.Default
        edSerie23.Location = New System.Drawing.Point(92, 60)
        edSerie23.Name = "edSerie23"
        edSerie23.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie23.Properties.Appearance.Options.UseBackColor = True
        edSerie23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie23.Properties.MaxLength = 65536
        edSerie23.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie23.Size = New System.Drawing.Size(20, 20)

        edNum23.Cursor = System.Windows.Forms.Cursors.Default
        edNum23.EditValue = "0"
        edNum23.Location = New System.Drawing.Point(3, 60)
        edNum23.Name = "edNum23"
        edNum23.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum23.Properties.Appearance.Options.UseBackColor = True
        edNum23.Properties.Appearance.Options.UseTextOptions = True
        edNum23.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum23.Properties.MaxLength = 65536
        edNum23.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum23.Size = New System.Drawing.Size(84, 20)

        lbRagsoc22.BackColor = System.Drawing.Color.Transparent
        lbRagsoc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc22.Location = New System.Drawing.Point(117, 33)
        lbRagsoc22.Name = "lbRagsoc22"
        lbRagsoc22.Size = New System.Drawing.Size(100, 22)
        lbRagsoc22.UseMnemonic = False

        edSerie22.Cursor = System.Windows.Forms.Cursors.Default
        edSerie22.Location = New System.Drawing.Point(92, 33)
        edSerie22.Name = "edSerie22"
        edSerie22.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie22.Properties.Appearance.Options.UseBackColor = True
        edSerie22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie22.Properties.MaxLength = 65536
        edSerie22.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie22.Size = New System.Drawing.Size(20, 20)

        edNum22.Cursor = System.Windows.Forms.Cursors.Default
        edNum22.EditValue = "0"
        edNum22.Location = New System.Drawing.Point(3, 33)
        edNum22.Name = "edNum22"
        edNum22.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum22.Properties.Appearance.Options.UseBackColor = True
        edNum22.Properties.Appearance.Options.UseTextOptions = True
        edNum22.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum22.Properties.MaxLength = 65536
        edNum22.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum22.Size = New System.Drawing.Size(84, 20)

        lbRagsoc21.BackColor = System.Drawing.Color.Transparent
        lbRagsoc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc21.Location = New System.Drawing.Point(117, 6)
        lbRagsoc21.Name = "lbRagsoc21"
        lbRagsoc21.Size = New System.Drawing.Size(100, 22)
        lbRagsoc21.UseMnemonic = False

        edNum21.Cursor = System.Windows.Forms.Cursors.Hand
        edNum21.EditValue = "0"
        edNum21.Location = New System.Drawing.Point(3, 6)
        edNum21.Name = "edNum21"
        edNum21.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum21.Properties.Appearance.Options.UseBackColor = True
        edNum21.Properties.Appearance.Options.UseTextOptions = True
        edNum21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum21.Properties.MaxLength = 65536
        edNum21.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum21.Size = New System.Drawing.Size(84, 20)

        edSerie21.Cursor = System.Windows.Forms.Cursors.Default
        edSerie21.Location = New System.Drawing.Point(92, 6)
        edSerie21.Name = "edSerie21"
        edSerie21.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie21.Properties.Appearance.Options.UseBackColor = True
        edSerie21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie21.Properties.MaxLength = 65536
        edSerie21.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie21.Size = New System.Drawing.Size(20, 20)

        'pnImpegni1
        pnImpegni1.Appearance.BackColor = System.Drawing.Color.Transparent
        pnImpegni1.Appearance.Options.UseBackColor = True
        pnImpegni1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnImpegni1.Controls.Add(Me.edNum04)
        pnImpegni1.Controls.Add(Me.edNum01)
        pnImpegni1.Controls.Add(Me.edSerie01)
        pnImpegni1.Controls.Add(Me.edNum05)
        pnImpegni1.Controls.Add(Me.lbRagsoc01)
        pnImpegni1.Controls.Add(Me.edNum02)
        pnImpegni1.Controls.Add(Me.edSerie02)
        pnImpegni1.Controls.Add(Me.lbRagsoc02)
        pnImpegni1.Controls.Add(Me.edNum03)
        pnImpegni1.Controls.Add(Me.edSerie03)
        pnImpegni1.Controls.Add(Me.lbRagsoc03)
        pnImpegni1.Controls.Add(Me.lbRagsoc10)
        pnImpegni1.Controls.Add(Me.edSerie04)
        pnImpegni1.Controls.Add(Me.edSerie10)
        pnImpegni1.Controls.Add(Me.lbRagsoc04)
        pnImpegni1.Controls.Add(Me.edNum10)
        pnImpegni1.Controls.Add(Me.edSerie05)
        pnImpegni1.Controls.Add(Me.lbRagsoc05)
        pnImpegni1.Controls.Add(Me.edNum06)
        pnImpegni1.Controls.Add(Me.edSerie06)
        pnImpegni1.Controls.Add(Me.lbRagsoc06)
        pnImpegni1.Controls.Add(Me.edNum07)
        pnImpegni1.Controls.Add(Me.edSerie07)
        pnImpegni1.Controls.Add(Me.lbRagsoc07)
        pnImpegni1.Controls.Add(Me.edNum08)
        pnImpegni1.Controls.Add(Me.lbRagsoc09)
        pnImpegni1.Controls.Add(Me.edSerie08)
        pnImpegni1.Controls.Add(Me.edSerie09)
        pnImpegni1.Controls.Add(Me.lbRagsoc08)
        pnImpegni1.Controls.Add(Me.edNum09)
        pnImpegni1.Location = New System.Drawing.Point(0, 22)
        pnImpegni1.Name = "pnImpegni1"
        pnImpegni1.Size = New System.Drawing.Size(222, 285)
        edNum04.Cursor = System.Windows.Forms.Cursors.Default
        edNum04.EditValue = "0"
        edNum04.Location = New System.Drawing.Point(3, 87)
        edNum04.Name = "edNum04"
        edNum04.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum04.Properties.Appearance.Options.UseBackColor = True
        edNum04.Properties.Appearance.Options.UseTextOptions = True
        edNum04.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum04.Properties.MaxLength = 65536
        edNum04.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum04.Size = New System.Drawing.Size(84, 20)

        edNum01.Cursor = System.Windows.Forms.Cursors.Default
        edNum01.EditValue = "0"
        edNum01.Location = New System.Drawing.Point(3, 6)
        edNum01.Name = "edNum01"
        edNum01.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum01.Properties.Appearance.Options.UseBackColor = True
        edNum01.Properties.Appearance.Options.UseTextOptions = True
        edNum01.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum01.Properties.MaxLength = 65536
        edNum01.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum01.Size = New System.Drawing.Size(84, 20)

        edSerie01.Cursor = System.Windows.Forms.Cursors.Default
        edSerie01.Location = New System.Drawing.Point(92, 6)
        edSerie01.Name = "edSerie01"
        edSerie01.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie01.Properties.Appearance.Options.UseBackColor = True
        edSerie01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie01.Properties.MaxLength = 65536
        edSerie01.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie01.Size = New System.Drawing.Size(20, 20)

        edNum05.Cursor = System.Windows.Forms.Cursors.Default
        edNum05.EditValue = "0"
        edNum05.Location = New System.Drawing.Point(3, 114)
        edNum05.Name = "edNum05"
        edNum05.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum05.Properties.Appearance.Options.UseBackColor = True
        edNum05.Properties.Appearance.Options.UseTextOptions = True
        edNum05.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum05.Properties.MaxLength = 65536
        edNum05.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum05.Size = New System.Drawing.Size(84, 20)

        lbRagsoc01.BackColor = System.Drawing.Color.Transparent
        lbRagsoc01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc01.Location = New System.Drawing.Point(117, 6)
        lbRagsoc01.Name = "lbRagsoc01"
        lbRagsoc01.Size = New System.Drawing.Size(100, 22)
        lbRagsoc01.UseMnemonic = False

        edNum02.Cursor = System.Windows.Forms.Cursors.Default
        edNum02.EditValue = "0"
        edNum02.Location = New System.Drawing.Point(3, 33)
        edNum02.Name = "edNum02"
        edNum02.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum02.Properties.Appearance.Options.UseBackColor = True
        edNum02.Properties.Appearance.Options.UseTextOptions = True
        edNum02.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum02.Properties.MaxLength = 65536
        edNum02.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum02.Size = New System.Drawing.Size(84, 20)

        edSerie02.Cursor = System.Windows.Forms.Cursors.Default
        edSerie02.Location = New System.Drawing.Point(92, 33)
        edSerie02.Name = "edSerie02"
        edSerie02.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie02.Properties.Appearance.Options.UseBackColor = True
        edSerie02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie02.Properties.MaxLength = 65536
        edSerie02.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie02.Size = New System.Drawing.Size(20, 20)

        lbRagsoc02.BackColor = System.Drawing.Color.Transparent
        lbRagsoc02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc02.Location = New System.Drawing.Point(117, 33)
        lbRagsoc02.Name = "lbRagsoc02"
        lbRagsoc02.Size = New System.Drawing.Size(100, 22)
        lbRagsoc02.UseMnemonic = False

        edNum03.Cursor = System.Windows.Forms.Cursors.Default
        edNum03.EditValue = "0"
        edNum03.Location = New System.Drawing.Point(3, 60)
        edNum03.Name = "edNum03"
        edNum03.Properties.Appearance.BackColor = System.Drawing.Color.White
        edNum03.Properties.Appearance.Options.UseBackColor = True
        edNum03.Properties.Appearance.Options.UseTextOptions = True
        edNum03.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edNum03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edNum03.Properties.MaxLength = 65536
        edNum03.RightToLeft = System.Windows.Forms.RightToLeft.No
        edNum03.Size = New System.Drawing.Size(84, 20)

        edSerie03.Cursor = System.Windows.Forms.Cursors.Hand
        edSerie03.Location = New System.Drawing.Point(92, 60)
        edSerie03.Name = "edSerie03"
        edSerie03.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie03.Properties.Appearance.Options.UseBackColor = True
        edSerie03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie03.Properties.MaxLength = 65536
        edSerie03.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie03.Size = New System.Drawing.Size(20, 20)

        lbRagsoc03.BackColor = System.Drawing.Color.Transparent
        lbRagsoc03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc03.Location = New System.Drawing.Point(117, 60)
        lbRagsoc03.Name = "lbRagsoc03"
        lbRagsoc03.Size = New System.Drawing.Size(100, 22)
        lbRagsoc03.UseMnemonic = False

        lbRagsoc10.BackColor = System.Drawing.Color.Transparent
        lbRagsoc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc10.Location = New System.Drawing.Point(117, 249)
        lbRagsoc10.Name = "lbRagsoc10"
        lbRagsoc10.Size = New System.Drawing.Size(100, 22)
        lbRagsoc10.UseMnemonic = False

        edSerie04.Cursor = System.Windows.Forms.Cursors.Default
        edSerie04.Location = New System.Drawing.Point(92, 87)
        edSerie04.Name = "edSerie04"
        edSerie04.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie04.Properties.Appearance.Options.UseBackColor = True
        edSerie04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie04.Properties.MaxLength = 65536
        edSerie04.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie04.Size = New System.Drawing.Size(20, 20)

        edSerie10.Cursor = System.Windows.Forms.Cursors.Default
        edSerie10.Location = New System.Drawing.Point(92, 249)
        edSerie10.Name = "edSerie10"
        edSerie10.Properties.Appearance.BackColor = System.Drawing.Color.White
        edSerie10.Properties.Appearance.Options.UseBackColor = True
        edSerie10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edSerie10.Properties.MaxLength = 65536
        edSerie10.RightToLeft = System.Windows.Forms.RightToLeft.No
        edSerie10.Size = New System.Drawing.Size(20, 20)

        lbRagsoc04.BackColor = System.Drawing.Color.Transparent
        lbRagsoc04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbRagsoc04.Location = New System.Drawing.Point(117, 87)
        lbRagsoc04.Name = "lbRagsoc04"
        lbRagsoc04.Size = New System.Drawing.Size(100, 22)
        lbRagsoc04.UseMnemonic = False

        edNum10.Cursor = System.Windows.Forms.Cursors.Default
        edNum10.EditValue = "0"
        edNum10.Location = New System.Drawing.Point(3, 249)
    End Sub

End Class
