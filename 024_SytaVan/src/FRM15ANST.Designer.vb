Partial Class FRM15ANST
    Inherits SytaVan.FRM__CHIL

#Region "Designer Codice generato da Windows Form Designer"

    Friend WithEvents cbTipoStampa As SytaVan.NTSComboBox
    Public WithEvents edAConferente As NTSTextBoxNum
    Public WithEvents lbCodUva As NTSLabel
    Public WithEvents edXx_DaConferente As NTSLabel
    Public WithEvents edXx_AConferente As NTSLabel
    Public WithEvents edXx_Coduva As NTSLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents edCodUva As NTSTextBoxStr
    Public WithEvents cbCodSelez As NTSComboBox
    Public WithEvents edDaConferente As NTSTextBoxNum
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents cmdOk As NTSButton
    Public WithEvents lbCodSelez As NTSLabel
    Public WithEvents lbTipoStampa As NTSLabel
    Public WithEvents lbAConferente As NTSLabel
    Public WithEvents lbDaConferente As NTSLabel

    Public Overridable Sub InitializeComponent()

        Me.edCodUva = New SytaVan.NTSTextBoxStr()
        Me.cbCodSelez = New SytaVan.NTSComboBox()
        Me.edDaConferente = New SytaVan.NTSTextBoxNum()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.cmdOk = New SytaVan.NTSButton()
        Me.lbCodSelez = New SytaVan.NTSLabel()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.lbAConferente = New SytaVan.NTSLabel()
        Me.lbDaConferente = New SytaVan.NTSLabel()
        Me.edAConferente = New SytaVan.NTSTextBoxNum()
        Me.lbCodUva = New SytaVan.NTSLabel()
        Me.edXx_DaConferente = New SytaVan.NTSLabel()
        Me.edXx_AConferente = New SytaVan.NTSLabel()
        Me.edXx_Coduva = New SytaVan.NTSLabel()
        Me.cbTipoStampa = New SytaVan.NTSComboBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodUva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCodSelez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDaConferente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAConferente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoStampa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'edCodUva
        '
        Me.edCodUva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodUva.EditValue = " "
        Me.edCodUva.Location = New System.Drawing.Point(104, 124)
        Me.edCodUva.Margin = New System.Windows.Forms.Padding(4)
        Me.edCodUva.Name = "edCodUva"
        Me.edCodUva.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodUva.Properties.Appearance.Options.UseBackColor = True
        Me.edCodUva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodUva.Properties.MaxLength = 1
        Me.edCodUva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodUva.Size = New System.Drawing.Size(128, 20)
        '
        'cbCodSelez
        '
        Me.cbCodSelez.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbCodSelez.Location = New System.Drawing.Point(104, 100)
        Me.cbCodSelez.Margin = New System.Windows.Forms.Padding(4)
        Me.cbCodSelez.Name = "cbCodSelez"
        Me.cbCodSelez.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbCodSelez.Properties.Appearance.Options.UseBackColor = True
        Me.cbCodSelez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbCodSelez.Properties.DropDownRows = 30
        Me.cbCodSelez.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbCodSelez.Size = New System.Drawing.Size(128, 20)
        '
        'edDaConferente
        '
        Me.edDaConferente.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDaConferente.EditValue = "0"
        Me.edDaConferente.Location = New System.Drawing.Point(104, 52)
        Me.edDaConferente.Margin = New System.Windows.Forms.Padding(4)
        Me.edDaConferente.Name = "edDaConferente"
        Me.edDaConferente.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDaConferente.Properties.Appearance.Options.UseBackColor = True
        Me.edDaConferente.Properties.Appearance.Options.UseTextOptions = True
        Me.edDaConferente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDaConferente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaConferente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaConferente.Size = New System.Drawing.Size(128, 20)
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(540, 52)
        Me.cmdAnnulla.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(140, 26)
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(540, 20)
        Me.cmdOk.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(140, 26)
        Me.cmdOk.Text = "&Conferma"
        '
        'lbCodSelez
        '
        Me.lbCodSelez.BackColor = System.Drawing.Color.Transparent
        Me.lbCodSelez.Location = New System.Drawing.Point(4, 100)
        Me.lbCodSelez.Name = "lbCodSelez"
        Me.lbCodSelez.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedRaised
        Me.lbCodSelez.Size = New System.Drawing.Size(92, 20)
        Me.lbCodSelez.Text = "Cod. selezione"
        Me.lbCodSelez.UseMnemonic = False
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(4, 4)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedRaised
        Me.lbTipoStampa.Size = New System.Drawing.Size(92, 20)
        Me.lbTipoStampa.Text = "Tipo di stampa"
        Me.lbTipoStampa.UseMnemonic = False
        '
        'lbAConferente
        '
        Me.lbAConferente.BackColor = System.Drawing.Color.Transparent
        Me.lbAConferente.Location = New System.Drawing.Point(4, 76)
        Me.lbAConferente.Name = "lbAConferente"
        Me.lbAConferente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedRaised
        Me.lbAConferente.Size = New System.Drawing.Size(92, 20)
        Me.lbAConferente.Text = "A conferente"
        Me.lbAConferente.UseMnemonic = False
        '
        'lbDaConferente
        '
        Me.lbDaConferente.BackColor = System.Drawing.Color.Transparent
        Me.lbDaConferente.Location = New System.Drawing.Point(4, 52)
        Me.lbDaConferente.Name = "lbDaConferente"
        Me.lbDaConferente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedRaised
        Me.lbDaConferente.Size = New System.Drawing.Size(92, 20)
        Me.lbDaConferente.Text = "Da conferente"
        Me.lbDaConferente.UseMnemonic = False
        '
        'edAConferente
        '
        Me.edAConferente.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAConferente.EditValue = "0"
        Me.edAConferente.Location = New System.Drawing.Point(104, 76)
        Me.edAConferente.Margin = New System.Windows.Forms.Padding(4)
        Me.edAConferente.Name = "edAConferente"
        Me.edAConferente.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAConferente.Properties.Appearance.Options.UseBackColor = True
        Me.edAConferente.Properties.Appearance.Options.UseTextOptions = True
        Me.edAConferente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAConferente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAConferente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAConferente.Size = New System.Drawing.Size(128, 20)
        '
        'lbCodUva
        '
        Me.lbCodUva.BackColor = System.Drawing.Color.Transparent
        Me.lbCodUva.Location = New System.Drawing.Point(4, 124)
        Me.lbCodUva.Name = "lbCodUva"
        Me.lbCodUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedRaised
        Me.lbCodUva.Size = New System.Drawing.Size(92, 20)
        Me.lbCodUva.Text = "Cod. uva"
        Me.lbCodUva.UseMnemonic = False
        '
        'edXx_DaConferente
        '
        Me.edXx_DaConferente.AutoEllipsis = True
        Me.edXx_DaConferente.BackColor = System.Drawing.Color.Transparent
        Me.edXx_DaConferente.Location = New System.Drawing.Point(240, 52)
        Me.edXx_DaConferente.Name = "edXx_DaConferente"
        Me.edXx_DaConferente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedLower
        Me.edXx_DaConferente.Size = New System.Drawing.Size(272, 20)
        Me.edXx_DaConferente.Text = "Da conferente"
        Me.edXx_DaConferente.UseMnemonic = False
        '
        'edXx_AConferente
        '
        Me.edXx_AConferente.AutoEllipsis = True
        Me.edXx_AConferente.BackColor = System.Drawing.Color.Transparent
        Me.edXx_AConferente.Location = New System.Drawing.Point(240, 76)
        Me.edXx_AConferente.Name = "edXx_AConferente"
        Me.edXx_AConferente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedLower
        Me.edXx_AConferente.Size = New System.Drawing.Size(272, 20)
        Me.edXx_AConferente.Text = "A conferente"
        Me.edXx_AConferente.UseMnemonic = False
        '
        'edXx_Coduva
        '
        Me.edXx_Coduva.AutoEllipsis = True
        Me.edXx_Coduva.BackColor = System.Drawing.Color.Transparent
        Me.edXx_Coduva.Location = New System.Drawing.Point(240, 124)
        Me.edXx_Coduva.Name = "edXx_Coduva"
        Me.edXx_Coduva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FixedLower
        Me.edXx_Coduva.Size = New System.Drawing.Size(272, 20)
        Me.edXx_Coduva.UseMnemonic = False
        '
        'cbTipoStampa
        '
        Me.cbTipoStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipoStampa.Location = New System.Drawing.Point(104, 4)
        Me.cbTipoStampa.Name = "cbTipoStampa"
        Me.cbTipoStampa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoStampa.Properties.DropDownRows = 30
        Me.cbTipoStampa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipoStampa.Size = New System.Drawing.Size(256, 20)
        '
        'FRM15ANST
        '
        Me.ClientSize = New System.Drawing.Size(715, 183)
        Me.Controls.Add(Me.cbTipoStampa)
        Me.Controls.Add(Me.lbTipoStampa)
        Me.Controls.Add(Me.edXx_Coduva)
        Me.Controls.Add(Me.edXx_AConferente)
        Me.Controls.Add(Me.edXx_DaConferente)
        Me.Controls.Add(Me.lbCodUva)
        Me.Controls.Add(Me.edCodUva)
        Me.Controls.Add(Me.edAConferente)
        Me.Controls.Add(Me.edDaConferente)
        Me.Controls.Add(Me.lbDaConferente)
        Me.Controls.Add(Me.lbAConferente)
        Me.Controls.Add(Me.lbCodSelez)
        Me.Controls.Add(Me.cbCodSelez)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM15ANST"
        Me.Text = "SELEZIONE STAMPA "
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodUva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbCodSelez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDaConferente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAConferente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipoStampa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
