Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Accessibility
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Paint
Imports DevExpress.Utils.Text
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Reporting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Frames
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.LookAndFeel
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLU__STR
Imports SytaVan.CLU_FUNZIONISTRINGHE
Imports SytaVan.CLE__CLDP.NTSCOLUMN_DATAPICKER
Imports SytaVan.CLDP__INTERFACE

Partial Public Class FROORSEIC
    Inherits FRMORSEIC

#Region " Dichiarazione variabili "
    Public WithEvents fr15Gradi As NTSGroupBox
    Public WithEvents opUnaDistintaCarico As SytaVan.NTSRadioButton
    Public WithEvents opTutteDistinteCarico As SytaVan.NTSRadioButton
    Public WithEvents edDistintaCarico As NTSTextBoxNum
    Public WithEvents lbDistintaCarico As NTSLabel
    Public WithEvents edAnnoDistintaCarico As NTSTextBoxNum
    Public WithEvents lbAnnoDistintaCarico As NTSLabel

#End Region
#Region " Codice gestito dal Designer "

    Public Overrides Sub InitializeComponent()
        ''non eliminare o modificare le seguenti righe se si vuole usare il designer
        MyBase.InitializeComponent()

        'Create an instance of the resource manager for FRMORSEIC
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMORSEIC))

        'fr15Gradi
        Me.fr15Gradi = New NTSGroupBox
        'edDistintaCarico
        Me.edDistintaCarico = New NTSTextBoxNum
        'lbDistintaCarico
        Me.lbDistintaCarico = New NTSLabel
        'edAnnoDistintaCarico
        Me.edAnnoDistintaCarico = New NTSTextBoxNum
        'lbAnnoDistintaCarico
        Me.lbAnnoDistintaCarico = New NTSLabel
        'opUnaDistintaCarico
        Me.opUnaDistintaCarico = New SytaVan.NTSRadioButton
        'opTutteDistinteCarico
        Me.opTutteDistinteCarico = New SytaVan.NTSRadioButton
        CType(Me.fr15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr15Gradi.SuspendLayout()
        CType(Me.edDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opUnaDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTutteDistinteCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frClientiSpecifici, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'flFill
        '
        Me.flFill.Controls.Add(Me.fr15Gradi)
        '
        'fr15Gradi
        '
        Me.fr15Gradi.AllowDrop = True
        Me.fr15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fr15Gradi.Appearance.Options.UseBackColor = True
        Me.fr15Gradi.Controls.Add(Me.lbAnnoDistintaCarico)
        Me.fr15Gradi.Controls.Add(Me.edAnnoDistintaCarico)
        Me.fr15Gradi.Controls.Add(Me.lbDistintaCarico)
        Me.fr15Gradi.Controls.Add(Me.edDistintaCarico)
        Me.fr15Gradi.Controls.Add(Me.opUnaDistintaCarico)
        Me.fr15Gradi.Controls.Add(Me.opTutteDistinteCarico)
        Me.fr15Gradi.Location = New System.Drawing.Point(236, 516)
        Me.fr15Gradi.Margin = New System.Windows.Forms.Padding(4)
        Me.fr15Gradi.Name = "fr15Gradi"
        Me.fr15Gradi.Size = New System.Drawing.Size(224, 120)
        Me.fr15Gradi.Text = "DISTINTA DI CARICO"
        Me.fr15Gradi.Tile = True
        Me.fr15Gradi.TileIndex = 13
        '
        'edDistintaCarico
        '
        Me.edDistintaCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDistintaCarico.Enabled = False
        Me.edDistintaCarico.Location = New System.Drawing.Point(96, 72)
        Me.edDistintaCarico.Name = "edDistintaCarico"
        Me.edDistintaCarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edDistintaCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDistintaCarico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDistintaCarico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDistintaCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDistintaCarico.Properties.MaxLength = 65536
        Me.edDistintaCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDistintaCarico.Size = New System.Drawing.Size(124, 20)
        '
        'lbDistintaCarico
        '
        Me.lbDistintaCarico.BackColor = System.Drawing.Color.Transparent
        Me.lbDistintaCarico.Enabled = False
        Me.lbDistintaCarico.Location = New System.Drawing.Point(4, 72)
        Me.lbDistintaCarico.Name = "lbDistintaCarico"
        Me.lbDistintaCarico.NTSBordeStyle = NTSLabel.NTSBorderStyle.HotFlat
        Me.lbDistintaCarico.Size = New System.Drawing.Size(84, 20)
        Me.lbDistintaCarico.Text = "Distinta"
        Me.lbDistintaCarico.UseMnemonic = False
        '
        'edAnnoDistintaCarico
        '
        Me.edAnnoDistintaCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnoDistintaCarico.Enabled = False
        Me.edAnnoDistintaCarico.Location = New System.Drawing.Point(96, 96)
        Me.edAnnoDistintaCarico.Name = "edAnnoDistintaCarico"
        Me.edAnnoDistintaCarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDistintaCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDistintaCarico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnoDistintaCarico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnoDistintaCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnnoDistintaCarico.Properties.MaxLength = 65536
        Me.edAnnoDistintaCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDistintaCarico.Size = New System.Drawing.Size(124, 20)
        '
        'lbAnnoDistintaCarico
        '
        Me.lbAnnoDistintaCarico.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnoDistintaCarico.Enabled = False
        Me.lbAnnoDistintaCarico.Location = New System.Drawing.Point(4, 96)
        Me.lbAnnoDistintaCarico.Name = "lbAnnoDistintaCarico"
        Me.lbAnnoDistintaCarico.NTSBordeStyle = NTSLabel.NTSBorderStyle.HotFlat
        Me.lbAnnoDistintaCarico.Size = New System.Drawing.Size(84, 20)
        Me.lbAnnoDistintaCarico.Text = "Anno"
        Me.lbAnnoDistintaCarico.UseMnemonic = False
        '
        'opUnaDistintaCarico
        '
        Me.opUnaDistintaCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.opUnaDistintaCarico.Location = New System.Drawing.Point(4, 48)
        Me.opUnaDistintaCarico.Name = "opUnaDistintaCarico"
        Me.opUnaDistintaCarico.NTSPictureChecked = ""
        Me.opUnaDistintaCarico.NTSPictureUnchecked = ""
        Me.opUnaDistintaCarico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opUnaDistintaCarico.Properties.Appearance.Options.UseBackColor = True
        Me.opUnaDistintaCarico.Properties.AutoHeight = False
        Me.opUnaDistintaCarico.Properties.Caption = "Seleziona"
        Me.opUnaDistintaCarico.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.opUnaDistintaCarico.Properties.PictureChecked = CType(resources.GetObject("opUnaDistintaCarico.Properties.PictureChecked"), System.Drawing.Image)
        Me.opUnaDistintaCarico.Properties.PictureUnchecked = CType(resources.GetObject("opUnaDistintaCarico.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.opUnaDistintaCarico.Size = New System.Drawing.Size(216, 20)
        '
        'opTutteDistinteCarico
        '
        Me.opTutteDistinteCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTutteDistinteCarico.EditValue = True
        Me.opTutteDistinteCarico.Location = New System.Drawing.Point(4, 24)
        Me.opTutteDistinteCarico.Name = "opTutteDistinteCarico"
        Me.opTutteDistinteCarico.NTSPictureChecked = ""
        Me.opTutteDistinteCarico.NTSPictureUnchecked = ""
        Me.opTutteDistinteCarico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTutteDistinteCarico.Properties.Appearance.Options.UseBackColor = True
        Me.opTutteDistinteCarico.Properties.AutoHeight = False
        Me.opTutteDistinteCarico.Properties.Caption = "Tutte"
        Me.opTutteDistinteCarico.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.opTutteDistinteCarico.Properties.PictureChecked = CType(resources.GetObject("opTutteDistinteCarico.Properties.PictureChecked"), System.Drawing.Image)
        Me.opTutteDistinteCarico.Properties.PictureUnchecked = CType(resources.GetObject("opTutteDistinteCarico.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.opTutteDistinteCarico.Size = New System.Drawing.Size(216, 20)
        CType(Me.fr15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr15Gradi.ResumeLayout(False)
        CType(Me.edDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnoDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opUnaDistintaCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opTutteDistinteCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frClientiSpecifici, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

End Class
