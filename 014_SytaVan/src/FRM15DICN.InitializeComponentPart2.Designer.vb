Partial Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart2()
        '
        'lbRagsoc40
        '
        Me.lbRagsoc40.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc40.Location = New System.Drawing.Point(117, 249)
        Me.lbRagsoc40.Name = "lbRagsoc40"
        Me.lbRagsoc40.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc40.UseMnemonic = False
        '
        'edSerie32
        '
        Me.edSerie32.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie32.Location = New System.Drawing.Point(93, 33)
        Me.edSerie32.Name = "edSerie32"
        Me.edSerie32.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie32.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie32.Properties.MaxLength = 65536
        Me.edSerie32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie32.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie40
        '
        Me.edSerie40.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie40.Location = New System.Drawing.Point(92, 249)
        Me.edSerie40.Name = "edSerie40"
        Me.edSerie40.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie40.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie40.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie40.Properties.MaxLength = 65536
        Me.edSerie40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie40.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc32
        '
        Me.lbRagsoc32.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc32.Location = New System.Drawing.Point(117, 33)
        Me.lbRagsoc32.Name = "lbRagsoc32"
        Me.lbRagsoc32.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc32.UseMnemonic = False
        '
        'edNum40
        '
        Me.edNum40.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum40.EditValue = "0"
        Me.edNum40.Location = New System.Drawing.Point(3, 249)
        Me.edNum40.Name = "edNum40"
        Me.edNum40.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum40.Properties.Appearance.Options.UseBackColor = True
        Me.edNum40.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum40.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum40.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum40.Properties.MaxLength = 65536
        Me.edNum40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum40.Size = New System.Drawing.Size(84, 20)
        '
        'edNum33
        '
        Me.edNum33.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum33.EditValue = "0"
        Me.edNum33.Location = New System.Drawing.Point(3, 60)
        Me.edNum33.Name = "edNum33"
        Me.edNum33.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum33.Properties.Appearance.Options.UseBackColor = True
        Me.edNum33.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum33.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum33.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum33.Properties.MaxLength = 65536
        Me.edNum33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum33.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc39
        '
        Me.lbRagsoc39.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc39.Location = New System.Drawing.Point(117, 222)
        Me.lbRagsoc39.Name = "lbRagsoc39"
        Me.lbRagsoc39.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc39.UseMnemonic = False
        '
        'edSerie33
        '
        Me.edSerie33.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie33.Location = New System.Drawing.Point(93, 60)
        Me.edSerie33.Name = "edSerie33"
        Me.edSerie33.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie33.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie33.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie33.Properties.MaxLength = 65536
        Me.edSerie33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie33.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie39
        '
        Me.edSerie39.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie39.Location = New System.Drawing.Point(93, 222)
        Me.edSerie39.Name = "edSerie39"
        Me.edSerie39.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie39.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie39.Properties.MaxLength = 65536
        Me.edSerie39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie39.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc33
        '
        Me.lbRagsoc33.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc33.Location = New System.Drawing.Point(117, 60)
        Me.lbRagsoc33.Name = "lbRagsoc33"
        Me.lbRagsoc33.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc33.UseMnemonic = False
        '
        'edNum39
        '
        Me.edNum39.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum39.EditValue = "0"
        Me.edNum39.Location = New System.Drawing.Point(3, 222)
        Me.edNum39.Name = "edNum39"
        Me.edNum39.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum39.Properties.Appearance.Options.UseBackColor = True
        Me.edNum39.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum39.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum39.Properties.MaxLength = 65536
        Me.edNum39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum39.Size = New System.Drawing.Size(84, 20)
        '
        'edNum34
        '
        Me.edNum34.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum34.EditValue = "0"
        Me.edNum34.Location = New System.Drawing.Point(3, 87)
        Me.edNum34.Name = "edNum34"
        Me.edNum34.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum34.Properties.Appearance.Options.UseBackColor = True
        Me.edNum34.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum34.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum34.Properties.MaxLength = 65536
        Me.edNum34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum34.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc38
        '
        Me.lbRagsoc38.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc38.Location = New System.Drawing.Point(117, 195)
        Me.lbRagsoc38.Name = "lbRagsoc38"
        Me.lbRagsoc38.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc38.UseMnemonic = False
        '
        'edSerie34
        '
        Me.edSerie34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edSerie34.Location = New System.Drawing.Point(93, 87)
        Me.edSerie34.Name = "edSerie34"
        Me.edSerie34.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie34.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie34.Properties.MaxLength = 65536
        Me.edSerie34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie34.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie38
        '
        Me.edSerie38.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie38.Location = New System.Drawing.Point(93, 195)
        Me.edSerie38.Name = "edSerie38"
        Me.edSerie38.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie38.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie38.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie38.Properties.MaxLength = 65536
        Me.edSerie38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie38.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc34
        '
        Me.lbRagsoc34.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc34.Location = New System.Drawing.Point(117, 87)
        Me.lbRagsoc34.Name = "lbRagsoc34"
        Me.lbRagsoc34.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc34.UseMnemonic = False
        '
        'edNum38
        '
        Me.edNum38.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum38.EditValue = "0"
        Me.edNum38.Location = New System.Drawing.Point(3, 195)
        Me.edNum38.Name = "edNum38"
        Me.edNum38.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum38.Properties.Appearance.Options.UseBackColor = True
        Me.edNum38.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum38.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum38.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum38.Properties.MaxLength = 65536
        Me.edNum38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum38.Size = New System.Drawing.Size(84, 20)
        '
        'edNum35
        '
        Me.edNum35.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum35.EditValue = "0"
        Me.edNum35.Location = New System.Drawing.Point(3, 114)
        Me.edNum35.Name = "edNum35"
        Me.edNum35.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum35.Properties.Appearance.Options.UseBackColor = True
        Me.edNum35.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum35.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum35.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum35.Properties.MaxLength = 65536
        Me.edNum35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum35.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc37
        '
        Me.lbRagsoc37.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc37.Location = New System.Drawing.Point(117, 168)
        Me.lbRagsoc37.Name = "lbRagsoc37"
        Me.lbRagsoc37.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc37.UseMnemonic = False
        '
        'edSerie35
        '
        Me.edSerie35.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie35.Location = New System.Drawing.Point(93, 114)
        Me.edSerie35.Name = "edSerie35"
        Me.edSerie35.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie35.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie35.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie35.Properties.MaxLength = 65536
        Me.edSerie35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie35.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie37
        '
        Me.edSerie37.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie37.Location = New System.Drawing.Point(93, 168)
        Me.edSerie37.Name = "edSerie37"
        Me.edSerie37.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie37.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie37.Properties.MaxLength = 65536
        Me.edSerie37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie37.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc35
        '
        Me.lbRagsoc35.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc35.Location = New System.Drawing.Point(117, 114)
        Me.lbRagsoc35.Name = "lbRagsoc35"
        Me.lbRagsoc35.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc35.UseMnemonic = False
        '
        'edNum37
        '
        Me.edNum37.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum37.EditValue = "0"
        Me.edNum37.Location = New System.Drawing.Point(3, 168)
        Me.edNum37.Name = "edNum37"
        Me.edNum37.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum37.Properties.Appearance.Options.UseBackColor = True
        Me.edNum37.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum37.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum37.Properties.MaxLength = 65536
        Me.edNum37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum37.Size = New System.Drawing.Size(84, 20)
        '
        'edNum36
        '
        Me.edNum36.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum36.EditValue = "0"
        Me.edNum36.Location = New System.Drawing.Point(3, 141)
        Me.edNum36.Name = "edNum36"
        Me.edNum36.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum36.Properties.Appearance.Options.UseBackColor = True
        Me.edNum36.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum36.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum36.Properties.MaxLength = 65536
        Me.edNum36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum36.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc36
        '
        Me.lbRagsoc36.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc36.Location = New System.Drawing.Point(117, 141)
        Me.lbRagsoc36.Name = "lbRagsoc36"
        Me.lbRagsoc36.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc36.UseMnemonic = False
        '
        'edSerie36
        '
        Me.edSerie36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edSerie36.Location = New System.Drawing.Point(93, 141)
        Me.edSerie36.Name = "edSerie36"
        Me.edSerie36.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie36.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie36.Properties.MaxLength = 65536
        Me.edSerie36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie36.Size = New System.Drawing.Size(20, 20)
        '
        'pnImpegni2
        '
        Me.pnImpegni2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnImpegni2.Appearance.Options.UseBackColor = True
        Me.pnImpegni2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc13)
        Me.pnImpegni2.Controls.Add(Me.edNum11)
        Me.pnImpegni2.Controls.Add(Me.edSerie11)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc11)
        Me.pnImpegni2.Controls.Add(Me.edNum12)
        Me.pnImpegni2.Controls.Add(Me.edSerie12)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc20)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc12)
        Me.pnImpegni2.Controls.Add(Me.edSerie20)
        Me.pnImpegni2.Controls.Add(Me.edNum13)
        Me.pnImpegni2.Controls.Add(Me.edNum20)
        Me.pnImpegni2.Controls.Add(Me.edSerie13)
        Me.pnImpegni2.Controls.Add(Me.edSerie14)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc14)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc19)
        Me.pnImpegni2.Controls.Add(Me.edSerie19)
        Me.pnImpegni2.Controls.Add(Me.edSerie15)
        Me.pnImpegni2.Controls.Add(Me.edNum19)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc15)
        Me.pnImpegni2.Controls.Add(Me.edNum16)
        Me.pnImpegni2.Controls.Add(Me.edSerie16)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc16)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc18)
        Me.pnImpegni2.Controls.Add(Me.edNum17)
        Me.pnImpegni2.Controls.Add(Me.edSerie18)
        Me.pnImpegni2.Controls.Add(Me.edSerie17)
        Me.pnImpegni2.Controls.Add(Me.edNum14)
        Me.pnImpegni2.Controls.Add(Me.edNum18)
        Me.pnImpegni2.Controls.Add(Me.edNum15)
        Me.pnImpegni2.Controls.Add(Me.lbRagsoc17)
        Me.pnImpegni2.Location = New System.Drawing.Point(224, 22)
        Me.pnImpegni2.Name = "pnImpegni2"
        Me.pnImpegni2.Size = New System.Drawing.Size(222, 285)
        '
        'lbRagsoc13
        '
        Me.lbRagsoc13.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc13.Location = New System.Drawing.Point(117, 60)
        Me.lbRagsoc13.Name = "lbRagsoc13"
        Me.lbRagsoc13.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc13.UseMnemonic = False
        '
        'edNum11
        '
        Me.edNum11.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum11.EditValue = "0"
        Me.edNum11.Location = New System.Drawing.Point(3, 6)
        Me.edNum11.Name = "edNum11"
        Me.edNum11.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum11.Properties.Appearance.Options.UseBackColor = True
        Me.edNum11.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum11.Properties.MaxLength = 65536
        Me.edNum11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum11.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie11
        '
        Me.edSerie11.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie11.Location = New System.Drawing.Point(92, 6)
        Me.edSerie11.Name = "edSerie11"
        Me.edSerie11.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie11.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie11.Properties.MaxLength = 65536
        Me.edSerie11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie11.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc11
        '
        Me.lbRagsoc11.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc11.Location = New System.Drawing.Point(117, 6)
        Me.lbRagsoc11.Name = "lbRagsoc11"
        Me.lbRagsoc11.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc11.UseMnemonic = False
        '
        'edNum12
        '
        Me.edNum12.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum12.EditValue = "0"
        Me.edNum12.Location = New System.Drawing.Point(3, 33)
        Me.edNum12.Name = "edNum12"
        Me.edNum12.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum12.Properties.Appearance.Options.UseBackColor = True
        Me.edNum12.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum12.Properties.MaxLength = 65536
        Me.edNum12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum12.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie12
        '
        Me.edSerie12.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie12.Location = New System.Drawing.Point(92, 33)
        Me.edSerie12.Name = "edSerie12"
        Me.edSerie12.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie12.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie12.Properties.MaxLength = 65536
        Me.edSerie12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie12.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc20
        '
        Me.lbRagsoc20.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc20.Location = New System.Drawing.Point(117, 249)
        Me.lbRagsoc20.Name = "lbRagsoc20"
        Me.lbRagsoc20.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc20.UseMnemonic = False
        '
        'lbRagsoc12
        '
        Me.lbRagsoc12.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc12.Location = New System.Drawing.Point(117, 33)
        Me.lbRagsoc12.Name = "lbRagsoc12"
        Me.lbRagsoc12.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc12.UseMnemonic = False
        '
        'edSerie20
        '
        Me.edSerie20.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie20.Location = New System.Drawing.Point(92, 249)
        Me.edSerie20.Name = "edSerie20"
        Me.edSerie20.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie20.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie20.Properties.MaxLength = 65536
        Me.edSerie20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie20.Size = New System.Drawing.Size(20, 20)
        '
        'edNum13
        '
        Me.edNum13.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum13.EditValue = "0"
        Me.edNum13.Location = New System.Drawing.Point(3, 60)
        Me.edNum13.Name = "edNum13"
        Me.edNum13.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum13.Properties.Appearance.Options.UseBackColor = True
        Me.edNum13.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum13.Properties.MaxLength = 65536
        Me.edNum13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum13.Size = New System.Drawing.Size(84, 20)
        '
        'edNum20
        '
        Me.edNum20.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum20.EditValue = "0"
        Me.edNum20.Location = New System.Drawing.Point(3, 249)
        Me.edNum20.Name = "edNum20"
        Me.edNum20.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum20.Properties.Appearance.Options.UseBackColor = True
        Me.edNum20.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum20.Properties.MaxLength = 65536
        Me.edNum20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum20.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie13
        '
        Me.edSerie13.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie13.Location = New System.Drawing.Point(92, 60)
        Me.edSerie13.Name = "edSerie13"
        Me.edSerie13.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie13.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie13.Properties.MaxLength = 65536
        Me.edSerie13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie13.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie14
        '
        Me.edSerie14.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie14.Location = New System.Drawing.Point(92, 87)
        Me.edSerie14.Name = "edSerie14"
        Me.edSerie14.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie14.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie14.Properties.MaxLength = 65536
        Me.edSerie14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie14.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc14
        '
        Me.lbRagsoc14.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc14.Location = New System.Drawing.Point(117, 87)
        Me.lbRagsoc14.Name = "lbRagsoc14"
        Me.lbRagsoc14.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc14.UseMnemonic = False
        '
        'lbRagsoc19
        '
        Me.lbRagsoc19.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc19.Location = New System.Drawing.Point(117, 222)
        Me.lbRagsoc19.Name = "lbRagsoc19"
        Me.lbRagsoc19.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc19.UseMnemonic = False
        '
        'edSerie19
        '
        Me.edSerie19.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie19.Location = New System.Drawing.Point(92, 222)
        Me.edSerie19.Name = "edSerie19"
        Me.edSerie19.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie19.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie19.Properties.MaxLength = 65536
        Me.edSerie19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie19.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie15
        '
        Me.edSerie15.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie15.Location = New System.Drawing.Point(92, 114)
        Me.edSerie15.Name = "edSerie15"
        Me.edSerie15.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie15.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie15.Properties.MaxLength = 65536
        Me.edSerie15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie15.Size = New System.Drawing.Size(20, 20)
        '
        'edNum19
        '
        Me.edNum19.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum19.EditValue = "0"
        Me.edNum19.Location = New System.Drawing.Point(3, 222)
        Me.edNum19.Name = "edNum19"
        Me.edNum19.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum19.Properties.Appearance.Options.UseBackColor = True
        Me.edNum19.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum19.Properties.MaxLength = 65536
        Me.edNum19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum19.Size = New System.Drawing.Size(84, 20)
        '
        'lbRagsoc15
        '
        Me.lbRagsoc15.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc15.Location = New System.Drawing.Point(117, 114)
        Me.lbRagsoc15.Name = "lbRagsoc15"
        Me.lbRagsoc15.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc15.UseMnemonic = False
        '
        'edNum16
        '
        Me.edNum16.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum16.EditValue = "0"
        Me.edNum16.Location = New System.Drawing.Point(3, 141)
        Me.edNum16.Name = "edNum16"
        Me.edNum16.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum16.Properties.Appearance.Options.UseBackColor = True
        Me.edNum16.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum16.Properties.MaxLength = 65536
        Me.edNum16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum16.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie16
        '
        Me.edSerie16.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie16.Location = New System.Drawing.Point(92, 141)
        Me.edSerie16.Name = "edSerie16"
        Me.edSerie16.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie16.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie16.Properties.MaxLength = 65536
        Me.edSerie16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie16.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc16
        '
        Me.lbRagsoc16.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc16.Location = New System.Drawing.Point(117, 141)
        Me.lbRagsoc16.Name = "lbRagsoc16"
        Me.lbRagsoc16.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc16.UseMnemonic = False
        '
        'lbRagsoc18
        '
        Me.lbRagsoc18.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc18.Location = New System.Drawing.Point(117, 195)
        Me.lbRagsoc18.Name = "lbRagsoc18"
        Me.lbRagsoc18.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc18.UseMnemonic = False
        '
        'edNum17
        '
        Me.edNum17.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum17.EditValue = "0"
        Me.edNum17.Location = New System.Drawing.Point(3, 168)
        Me.edNum17.Name = "edNum17"
        Me.edNum17.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum17.Properties.Appearance.Options.UseBackColor = True
        Me.edNum17.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum17.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum17.Properties.MaxLength = 65536
        Me.edNum17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum17.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie18
        '
        Me.edSerie18.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie18.Location = New System.Drawing.Point(92, 195)
        Me.edSerie18.Name = "edSerie18"
        Me.edSerie18.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie18.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie18.Properties.MaxLength = 65536
        Me.edSerie18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie18.Size = New System.Drawing.Size(20, 20)
        '
        'edSerie17
        '
        Me.edSerie17.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie17.Location = New System.Drawing.Point(92, 168)
        Me.edSerie17.Name = "edSerie17"
        Me.edSerie17.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie17.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie17.Properties.MaxLength = 65536
        Me.edSerie17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie17.Size = New System.Drawing.Size(20, 20)
        '
        'edNum14
        '
        Me.edNum14.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum14.EditValue = "0"
        Me.edNum14.Location = New System.Drawing.Point(3, 87)
        Me.edNum14.Name = "edNum14"
        Me.edNum14.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum14.Properties.Appearance.Options.UseBackColor = True
        Me.edNum14.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum14.Properties.MaxLength = 65536
        Me.edNum14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum14.Size = New System.Drawing.Size(84, 20)
        '
        'edNum18
        '
        Me.edNum18.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
