Partial Public Class FROVEFADI
    Inherits FRMVEFADI

  Public WithEvents ckDistintaCarico As NTSCheckBox
  Public WithEvents edAnnoDistintaCarico As NTSTextBoxNum
  Public WithEvents edDistintaCarico As NTSTextBoxNum
  Public WithEvents lbDistintaCarico As NTSLabel

#Region "Inizializzazione delle Risorse"
  Public Overrides Sub InitializeComponent()
    MyBase.InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMVEFADI))
    Me.ckDistintaCarico = New NTSCheckBox()
    Me.edDistintaCarico = New NTSTextBoxNum()
    Me.edAnnoDistintaCarico = New NTSTextBoxNum()
    Me.lbDistintaCarico = New NTSLabel()
    CType(Me.ckDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAnnoDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmFiltri.Controls.Add(Me.ckDistintaCarico)
    Me.fmFiltri.Controls.Add(Me.edDistintaCarico)
    Me.fmFiltri.Controls.Add(Me.edAnnoDistintaCarico)
    Me.fmFiltri.Controls.Add(Me.lbDistintaCarico)
    '
    'ckDistintaCarico
    '
    Me.ckDistintaCarico.Location = New System.Drawing.Point(4, 336)
    Me.ckDistintaCarico.Name = "ckDistintaCarico"
    Me.ckDistintaCarico.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.None
    Me.ckDistintaCarico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckDistintaCarico.Properties.Appearance.Options.UseBackColor = True
    Me.ckDistintaCarico.Properties.Appearance.Options.UseFont = True
    Me.ckDistintaCarico.Properties.AutoHeight = False
    Me.ckDistintaCarico.Properties.Caption = "Distinta di carico"
    Me.ckDistintaCarico.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
    Me.ckDistintaCarico.Properties.PictureChecked = CType(resources.GetObject("ckDistintaCarico.Properties.PictureChecked"), System.Drawing.Image)
    Me.ckDistintaCarico.Properties.PictureUnchecked = CType(resources.GetObject("ckDistintaCarico.Properties.PictureUnchecked"), System.Drawing.Image)
    Me.ckDistintaCarico.Size = New System.Drawing.Size(188, 20)
    '
    'edDistintaCarico
    '
    Me.edDistintaCarico.EditValue = "0"
    Me.edDistintaCarico.Location = New System.Drawing.Point(196, 336)
    Me.edDistintaCarico.Name = "edDistintaCarico"
    Me.edDistintaCarico.Properties.Appearance.Options.UseTextOptions = True
    Me.edDistintaCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edDistintaCarico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDistintaCarico.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDistintaCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDistintaCarico.Properties.MaxLength = 65536
    Me.edDistintaCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDistintaCarico.Size = New System.Drawing.Size(52, 20)
    '
    'edAnnoDistintaCarico
    '
    Me.edAnnoDistintaCarico.EditValue = "0"
    Me.edAnnoDistintaCarico.Location = New System.Drawing.Point(252, 336)
    Me.edAnnoDistintaCarico.Name = "edAnnoDistintaCarico"
    Me.edAnnoDistintaCarico.Properties.Appearance.Options.UseTextOptions = True
    Me.edAnnoDistintaCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edAnnoDistintaCarico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAnnoDistintaCarico.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAnnoDistintaCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAnnoDistintaCarico.Properties.MaxLength = 65536
    Me.edAnnoDistintaCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAnnoDistintaCarico.Size = New System.Drawing.Size(52, 20)
    '
    'lbDistintaCarico
    '
    Me.lbDistintaCarico.AutoEllipsis = True
    Me.lbDistintaCarico.BackColor = System.Drawing.Color.Transparent
    Me.lbDistintaCarico.Location = New System.Drawing.Point(308, 336)
    Me.lbDistintaCarico.Name = "lbDistintaCarico"
    Me.lbDistintaCarico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoBorder
    Me.lbDistintaCarico.Size = New System.Drawing.Size(142, 20)
    Me.lbDistintaCarico.UseMnemonic = False
    CType(Me.ckDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAnnoDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
#End Region

End Class
