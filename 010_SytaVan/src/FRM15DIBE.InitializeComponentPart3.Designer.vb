Partial Class FRM15DIBE
  Inherits SytaVan.FRM__CHIL

  'NOTA: la procedura che segue è obbligatoria per Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla nell'editor del codice.
  Private Sub InitializeComponentPart3()
    CType(Me.lbtb_SpeditoreDenominazione, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edtb_UfficioDoganale, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_UfficioDoganale, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_UfficioDoganale, NTSTextBox).Location = New System.Drawing.Point(128, 168)
    CType(Me.edtb_UfficioDoganale, System.Windows.Forms.Control).Name = "edtb_UfficioDoganale"
    CType(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_UfficioDoganale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_UfficioDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_UfficioDoganale, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_UfficioDoganale, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.edtb_SpeditoreLocalita, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_SpeditoreLocalita, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_SpeditoreLocalita, NTSTextBox).Location = New System.Drawing.Point(128, 144)
    CType(Me.edtb_SpeditoreLocalita, System.Windows.Forms.Control).Name = "edtb_SpeditoreLocalita"
    CType(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_SpeditoreLocalita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_SpeditoreLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_SpeditoreLocalita, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_SpeditoreLocalita, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbtb_UfficioDoganale, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbtb_UfficioDoganale.Location = New System.Drawing.Point(4, 168)
    CType(Me.lbtb_UfficioDoganale, System.Windows.Forms.Control).Name = "lbtb_UfficioDoganale"
    Me.lbtb_UfficioDoganale.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbtb_UfficioDoganale.Size = New System.Drawing.Size(120, 20)
    Me.lbtb_UfficioDoganale.Text = "Ufficio doganale"
    CType(Me.lbtb_UfficioDoganale, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edtb_SpeditoreCAP, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_SpeditoreCAP, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_SpeditoreCAP, NTSTextBox).Location = New System.Drawing.Point(348, 120)
    CType(Me.edtb_SpeditoreCAP, System.Windows.Forms.Control).Name = "edtb_SpeditoreCAP"
    CType(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_SpeditoreCAP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_SpeditoreCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_SpeditoreCAP, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_SpeditoreCAP, NTSTextBox).Size = New System.Drawing.Size(104, 20)
    CType(Me.lbtb_SpeditoreLocalita, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbtb_SpeditoreLocalita.Location = New System.Drawing.Point(4, 144)
    CType(Me.lbtb_SpeditoreLocalita, System.Windows.Forms.Control).Name = "lbtb_SpeditoreLocalita"
    Me.lbtb_SpeditoreLocalita.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbtb_SpeditoreLocalita.Size = New System.Drawing.Size(120, 20)
    Me.lbtb_SpeditoreLocalita.Text = "Località"
    CType(Me.lbtb_SpeditoreLocalita, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edtb_SpeditoreNumeroCivico, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_SpeditoreNumeroCivico, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_SpeditoreNumeroCivico, NTSTextBox).Location = New System.Drawing.Point(128, 120)
    CType(Me.edtb_SpeditoreNumeroCivico, System.Windows.Forms.Control).Name = "edtb_SpeditoreNumeroCivico"
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_SpeditoreNumeroCivico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_SpeditoreNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_SpeditoreNumeroCivico, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_SpeditoreNumeroCivico, NTSTextBox).Size = New System.Drawing.Size(132, 20)
    CType(Me.lbtb_SpeditoreCAP, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbtb_SpeditoreCAP.Location = New System.Drawing.Point(276, 120)
    CType(Me.lbtb_SpeditoreCAP, System.Windows.Forms.Control).Name = "lbtb_SpeditoreCAP"
    Me.lbtb_SpeditoreCAP.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbtb_SpeditoreCAP.Size = New System.Drawing.Size(68, 20)
    Me.lbtb_SpeditoreCAP.Text = "CAP"
    CType(Me.lbtb_SpeditoreCAP, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edtb_SpeditoreIndirizzo, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_SpeditoreIndirizzo, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_SpeditoreIndirizzo, NTSTextBox).Location = New System.Drawing.Point(128, 96)
    CType(Me.edtb_SpeditoreIndirizzo, System.Windows.Forms.Control).Name = "edtb_SpeditoreIndirizzo"
    CType(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_SpeditoreIndirizzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_SpeditoreIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_SpeditoreIndirizzo, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_SpeditoreIndirizzo, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_SpeditoreNumeroCivico, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_SpeditoreNumeroCivico.Location = New System.Drawing.Point(4, 120)
    CType(Me.lbTb_SpeditoreNumeroCivico, System.Windows.Forms.Control).Name = "lbTb_SpeditoreNumeroCivico"
    Me.lbTb_SpeditoreNumeroCivico.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_SpeditoreNumeroCivico.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_SpeditoreNumeroCivico.Text = "Numero civico"
    CType(Me.lbTb_SpeditoreNumeroCivico, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edtb_SpeditoreDenominazione, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edtb_SpeditoreDenominazione, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edtb_SpeditoreDenominazione, NTSTextBox).Location = New System.Drawing.Point(128, 72)
    CType(Me.edtb_SpeditoreDenominazione, System.Windows.Forms.Control).Name = "edtb_SpeditoreDenominazione"
    CType(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edtb_SpeditoreDenominazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edtb_SpeditoreDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edtb_SpeditoreDenominazione, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edtb_SpeditoreDenominazione, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbtb_SpeditoreIndirizzo, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbtb_SpeditoreIndirizzo.Location = New System.Drawing.Point(4, 96)
    CType(Me.lbtb_SpeditoreIndirizzo, System.Windows.Forms.Control).Name = "lbtb_SpeditoreIndirizzo"
    Me.lbtb_SpeditoreIndirizzo.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbtb_SpeditoreIndirizzo.Size = New System.Drawing.Size(120, 20)
    Me.lbtb_SpeditoreIndirizzo.Text = "Indirizzo"
    CType(Me.lbtb_SpeditoreIndirizzo, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).AllowDrop = True
    CType(Me.FmLuogoSpedizione, DevExpress.XtraEditors.PanelControl).Appearance.BackColor = System.Drawing.Color.Transparent
    CType(Me.FmLuogoSpedizione, DevExpress.XtraEditors.PanelControl).Appearance.Options.UseBackColor = True
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedLocalita)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedCAP)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedLocalita)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedNumeroCivico)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedCAP)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedIndirizzo)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedNumeroCivico)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedIndirizzo)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedAccisa)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedAccisa)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.lbTb_LuogoSpedDenominazione)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Controls.Add(Me.edTb_LuogoSpedDenominazione)
    Me.FmLuogoSpedizione.Location = New System.Drawing.Point(4, 260)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Margin = New System.Windows.Forms.Padding(4)
    CType(Me.FmLuogoSpedizione, System.Windows.Forms.Control).Name = "FmLuogoSpedizione"
    Me.FmLuogoSpedizione.Size = New System.Drawing.Size(456, 248)
    CType(Me.FmLuogoSpedizione, DevExpress.XtraEditors.GroupControl).Text = "LUOGO SPEDIZIONE"
    Me.FmLuogoSpedizione.Tile = True
    Me.FmLuogoSpedizione.TileIndex = 1
    CType(Me.edTb_LuogoSpedLocalita, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedLocalita, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedLocalita, NTSTextBox).Location = New System.Drawing.Point(128, 120)
    CType(Me.edTb_LuogoSpedLocalita, System.Windows.Forms.Control).Name = "edTb_LuogoSpedLocalita"
    CType(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedLocalita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedLocalita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedLocalita, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedLocalita, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.edTb_LuogoSpedCAP, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedCAP, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedCAP, NTSTextBox).Location = New System.Drawing.Point(348, 96)
    CType(Me.edTb_LuogoSpedCAP, System.Windows.Forms.Control).Name = "edTb_LuogoSpedCAP"
    CType(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedCAP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedCAP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedCAP, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedCAP, NTSTextBox).Size = New System.Drawing.Size(104, 20)
    CType(Me.lbTb_LuogoSpedLocalita, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedLocalita.Location = New System.Drawing.Point(4, 120)
    CType(Me.lbTb_LuogoSpedLocalita, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedLocalita"
    Me.lbTb_LuogoSpedLocalita.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedLocalita.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_LuogoSpedLocalita.Text = "Località"
    CType(Me.lbTb_LuogoSpedLocalita, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_LuogoSpedNumeroCivico, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedNumeroCivico, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedNumeroCivico, NTSTextBox).Location = New System.Drawing.Point(128, 96)
    CType(Me.edTb_LuogoSpedNumeroCivico, System.Windows.Forms.Control).Name = "edTb_LuogoSpedNumeroCivico"
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedNumeroCivico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedNumeroCivico.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedNumeroCivico, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedNumeroCivico, NTSTextBox).Size = New System.Drawing.Size(132, 20)
    CType(Me.lbTb_LuogoSpedCAP, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedCAP.Location = New System.Drawing.Point(276, 96)
    CType(Me.lbTb_LuogoSpedCAP, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedCAP"
    Me.lbTb_LuogoSpedCAP.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedCAP.Size = New System.Drawing.Size(68, 20)
    Me.lbTb_LuogoSpedCAP.Text = "CAP"
    CType(Me.lbTb_LuogoSpedCAP, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_LuogoSpedIndirizzo, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedIndirizzo, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedIndirizzo, NTSTextBox).Location = New System.Drawing.Point(128, 72)
    CType(Me.edTb_LuogoSpedIndirizzo, System.Windows.Forms.Control).Name = "edTb_LuogoSpedIndirizzo"
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedIndirizzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedIndirizzo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedIndirizzo, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedIndirizzo, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_LuogoSpedNumeroCivico, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedNumeroCivico.Location = New System.Drawing.Point(4, 96)
    CType(Me.lbTb_LuogoSpedNumeroCivico, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedNumeroCivico"
    Me.lbTb_LuogoSpedNumeroCivico.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedNumeroCivico.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_LuogoSpedNumeroCivico.Text = "Numero civico"
    CType(Me.lbTb_LuogoSpedNumeroCivico, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.lbTb_LuogoSpedIndirizzo, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedIndirizzo.Location = New System.Drawing.Point(4, 72)
    CType(Me.lbTb_LuogoSpedIndirizzo, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedIndirizzo"
    Me.lbTb_LuogoSpedIndirizzo.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedIndirizzo.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_LuogoSpedIndirizzo.Text = "Indirizzo"
    CType(Me.lbTb_LuogoSpedIndirizzo, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.lbTb_LuogoSpedAccisa, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedAccisa.Location = New System.Drawing.Point(4, 24)
    CType(Me.lbTb_LuogoSpedAccisa, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedAccisa"
    Me.lbTb_LuogoSpedAccisa.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedAccisa.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_LuogoSpedAccisa.Text = "Codice accisa"
    CType(Me.lbTb_LuogoSpedAccisa, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_LuogoSpedAccisa, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedAccisa, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedAccisa, NTSTextBox).Location = New System.Drawing.Point(128, 24)
    CType(Me.edTb_LuogoSpedAccisa, System.Windows.Forms.Control).Name = "edTb_LuogoSpedAccisa"
    CType(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedAccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedAccisa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedAccisa, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedAccisa, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_LuogoSpedDenominazione, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_LuogoSpedDenominazione.Location = New System.Drawing.Point(4, 48)
    CType(Me.lbTb_LuogoSpedDenominazione, System.Windows.Forms.Control).Name = "lbTb_LuogoSpedDenominazione"
    Me.lbTb_LuogoSpedDenominazione.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_LuogoSpedDenominazione.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_LuogoSpedDenominazione.Text = "Denominazione"
    CType(Me.lbTb_LuogoSpedDenominazione, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_LuogoSpedDenominazione, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_LuogoSpedDenominazione, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_LuogoSpedDenominazione, NTSTextBox).Location = New System.Drawing.Point(128, 48)
    CType(Me.edTb_LuogoSpedDenominazione, System.Windows.Forms.Control).Name = "edTb_LuogoSpedDenominazione"
    CType(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_LuogoSpedDenominazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_LuogoSpedDenominazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_LuogoSpedDenominazione, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_LuogoSpedDenominazione, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).AllowDrop = True
    CType(Me.fmGaranzia, DevExpress.XtraEditors.PanelControl).Appearance.BackColor = System.Drawing.Color.Transparent
    CType(Me.fmGaranzia, DevExpress.XtraEditors.PanelControl).Appearance.Options.UseBackColor = True
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.cbTb_TipologiaGaranti)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.lbTb_SpeditoreContoGaranzia)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.cbTb_SpeditoreTipologiaGaranzia)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.edTb_SpeditoreContoGaranzia)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.lbTb_TipologiaGaranti)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Controls.Add(Me.lbTb_SpeditoreTipologiaGaranzia)
    Me.fmGaranzia.Location = New System.Drawing.Point(4, 516)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Margin = New System.Windows.Forms.Padding(4)
    CType(Me.fmGaranzia, System.Windows.Forms.Control).Name = "fmGaranzia"
    Me.fmGaranzia.Size = New System.Drawing.Size(456, 120)
    CType(Me.fmGaranzia, DevExpress.XtraEditors.GroupControl).Text = "DATI GARANZIA"
    Me.fmGaranzia.Tile = True
    Me.fmGaranzia.TileIndex = 2
    CType(Me.cbTb_TipologiaGaranti, DevExpress.XtraEditors.ComboBoxEdit).EditValue = ""
    Me.cbTb_TipologiaGaranti.Location = New System.Drawing.Point(132, 72)
    CType(Me.cbTb_TipologiaGaranti, System.Windows.Forms.Control).Name = "cbTb_TipologiaGaranti"
    CType(Me.cbTb_TipologiaGaranti.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    DirectCast(Me.cbTb_TipologiaGaranti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    CType(Me.cbTb_TipologiaGaranti, DevExpress.XtraEditors.ComboBoxEdit).Properties.DropDownRows = 30
    DirectCast(Me.cbTb_TipologiaGaranti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cbTb_TipologiaGaranti.Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_SpeditoreContoGaranzia, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_SpeditoreContoGaranzia.Location = New System.Drawing.Point(4, 24)
    CType(Me.lbTb_SpeditoreContoGaranzia, System.Windows.Forms.Control).Name = "lbTb_SpeditoreContoGaranzia"
    Me.lbTb_SpeditoreContoGaranzia.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_SpeditoreContoGaranzia.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_SpeditoreContoGaranzia.Text = "Conto garanzia"
    CType(Me.lbTb_SpeditoreContoGaranzia, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.cbTb_SpeditoreTipologiaGaranzia, DevExpress.XtraEditors.ComboBoxEdit).EditValue = ""
    Me.cbTb_SpeditoreTipologiaGaranzia.Location = New System.Drawing.Point(132, 48)
    CType(Me.cbTb_SpeditoreTipologiaGaranzia, System.Windows.Forms.Control).Name = "cbTb_SpeditoreTipologiaGaranzia"
    CType(Me.cbTb_SpeditoreTipologiaGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    DirectCast(Me.cbTb_SpeditoreTipologiaGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    CType(Me.cbTb_SpeditoreTipologiaGaranzia, DevExpress.XtraEditors.ComboBoxEdit).Properties.DropDownRows = 30
    DirectCast(Me.cbTb_SpeditoreTipologiaGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cbTb_SpeditoreTipologiaGaranzia.Size = New System.Drawing.Size(324, 20)
    CType(Me.edTb_SpeditoreContoGaranzia, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_SpeditoreContoGaranzia, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_SpeditoreContoGaranzia, NTSTextBox).Location = New System.Drawing.Point(132, 24)
    CType(Me.edTb_SpeditoreContoGaranzia, System.Windows.Forms.Control).Name = "edTb_SpeditoreContoGaranzia"
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_SpeditoreContoGaranzia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_SpeditoreContoGaranzia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_SpeditoreContoGaranzia, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_SpeditoreContoGaranzia, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_TipologiaGaranti, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_TipologiaGaranti.Location = New System.Drawing.Point(4, 72)
    CType(Me.lbTb_TipologiaGaranti, System.Windows.Forms.Control).Name = "lbTb_TipologiaGaranti"
    Me.lbTb_TipologiaGaranti.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_TipologiaGaranti.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_TipologiaGaranti.Text = "Tipologia garanti"
    CType(Me.lbTb_TipologiaGaranti, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.lbTb_SpeditoreTipologiaGaranzia, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_SpeditoreTipologiaGaranzia.Location = New System.Drawing.Point(4, 48)
    CType(Me.lbTb_SpeditoreTipologiaGaranzia, System.Windows.Forms.Control).Name = "lbTb_SpeditoreTipologiaGaranzia"
    Me.lbTb_SpeditoreTipologiaGaranzia.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_SpeditoreTipologiaGaranzia.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_SpeditoreTipologiaGaranzia.Text = "Tipologia garanzia"
    CType(Me.lbTb_SpeditoreTipologiaGaranzia, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).AllowDrop = True
    CType(Me.FmParametriDogane, DevExpress.XtraEditors.PanelControl).Appearance.BackColor = System.Drawing.Color.Transparent
    CType(Me.FmParametriDogane, DevExpress.XtraEditors.PanelControl).Appearance.Options.UseBackColor = True
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.edTb_PasswordKeystore)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.lbTb_PasswordKeystore)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.edTb_PasswordTelematico)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.lbTb_PasswordTelematico)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.edTb_UtenteTelematico)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.lbTb_UtenteTelematico)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.edTb_ProgressivoSede)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.edTb_CodiceUA)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.lbTb_ProgressivoSede)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Controls.Add(Me.lbTb_CodiceUA)
    Me.FmParametriDogane.Location = New System.Drawing.Point(4, 644)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Margin = New System.Windows.Forms.Padding(4)
    CType(Me.FmParametriDogane, System.Windows.Forms.Control).Name = "FmParametriDogane"
    Me.FmParametriDogane.Size = New System.Drawing.Size(456, 120)
    CType(Me.FmParametriDogane, DevExpress.XtraEditors.GroupControl).Text = "PARAMETRI DOGANE"
    Me.FmParametriDogane.Tile = True
    Me.FmParametriDogane.TileIndex = 3
    CType(Me.edTb_PasswordKeystore, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_PasswordKeystore, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_PasswordKeystore, NTSTextBox).Location = New System.Drawing.Point(128, 96)
    CType(Me.edTb_PasswordKeystore, System.Windows.Forms.Control).Name = "edTb_PasswordKeystore"
    CType(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_PasswordKeystore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_PasswordKeystore.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_PasswordKeystore, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_PasswordKeystore, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_PasswordKeystore, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_PasswordKeystore.Location = New System.Drawing.Point(4, 96)
    CType(Me.lbTb_PasswordKeystore, System.Windows.Forms.Control).Name = "lbTb_PasswordKeystore"
    Me.lbTb_PasswordKeystore.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_PasswordKeystore.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_PasswordKeystore.Text = "Password firma"
    CType(Me.lbTb_PasswordKeystore, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_PasswordTelematico, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_PasswordTelematico, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_PasswordTelematico, NTSTextBox).Location = New System.Drawing.Point(128, 72)
    CType(Me.edTb_PasswordTelematico, System.Windows.Forms.Control).Name = "edTb_PasswordTelematico"
    CType(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_PasswordTelematico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_PasswordTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_PasswordTelematico, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_PasswordTelematico, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_PasswordTelematico, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_PasswordTelematico.Location = New System.Drawing.Point(4, 72)
    CType(Me.lbTb_PasswordTelematico, System.Windows.Forms.Control).Name = "lbTb_PasswordTelematico"
    Me.lbTb_PasswordTelematico.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_PasswordTelematico.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_PasswordTelematico.Text = "Password sito "
    CType(Me.lbTb_PasswordTelematico, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_UtenteTelematico, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_UtenteTelematico, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_UtenteTelematico, NTSTextBox).Location = New System.Drawing.Point(128, 48)
    CType(Me.edTb_UtenteTelematico, System.Windows.Forms.Control).Name = "edTb_UtenteTelematico"
    CType(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_UtenteTelematico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_UtenteTelematico.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_UtenteTelematico, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_UtenteTelematico, NTSTextBox).Size = New System.Drawing.Size(324, 20)
    CType(Me.lbTb_UtenteTelematico, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_UtenteTelematico.Location = New System.Drawing.Point(4, 48)
    CType(Me.lbTb_UtenteTelematico, System.Windows.Forms.Control).Name = "lbTb_UtenteTelematico"
    Me.lbTb_UtenteTelematico.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_UtenteTelematico.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_UtenteTelematico.Text = "Utente sito "
    CType(Me.lbTb_UtenteTelematico, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.edTb_ProgressivoSede, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_ProgressivoSede, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_ProgressivoSede, NTSTextBox).Location = New System.Drawing.Point(348, 24)
    CType(Me.edTb_ProgressivoSede, System.Windows.Forms.Control).Name = "edTb_ProgressivoSede"
    CType(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_ProgressivoSede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_ProgressivoSede.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_ProgressivoSede, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_ProgressivoSede, NTSTextBox).Size = New System.Drawing.Size(104, 20)
    CType(Me.edTb_CodiceUA, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_CodiceUA, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_CodiceUA, NTSTextBox).Location = New System.Drawing.Point(128, 24)
    CType(Me.edTb_CodiceUA, System.Windows.Forms.Control).Name = "edTb_CodiceUA"
    CType(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
    Me.edTb_CodiceUA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    DirectCast(Me.edTb_CodiceUA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    CType(Me.edTb_CodiceUA, System.Windows.Forms.Control).RightToLeft = System.Windows.Forms.RightToLeft.No
    CType(Me.edTb_CodiceUA, NTSTextBox).Size = New System.Drawing.Size(132, 20)
    CType(Me.lbTb_ProgressivoSede, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_ProgressivoSede.Location = New System.Drawing.Point(276, 24)
    CType(Me.lbTb_ProgressivoSede, System.Windows.Forms.Control).Name = "lbTb_ProgressivoSede"
    Me.lbTb_ProgressivoSede.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_ProgressivoSede.Size = New System.Drawing.Size(68, 20)
    Me.lbTb_ProgressivoSede.Text = "Nr. Sede"
    CType(Me.lbTb_ProgressivoSede, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.lbTb_CodiceUA, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
    Me.lbTb_CodiceUA.Location = New System.Drawing.Point(4, 24)
    CType(Me.lbTb_CodiceUA, System.Windows.Forms.Control).Name = "lbTb_CodiceUA"
    Me.lbTb_CodiceUA.NTSBordeStyle = NTSLabel.NTSBorderStyle.FlatSolid
    Me.lbTb_CodiceUA.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_CodiceUA.Text = "Sigla utente"
    CType(Me.lbTb_CodiceUA, System.Windows.Forms.Label).UseMnemonic = False
    CType(Me.FmRepository, System.Windows.Forms.Control).AllowDrop = True
    CType(Me.FmRepository, DevExpress.XtraEditors.PanelControl).Appearance.BackColor = System.Drawing.Color.Transparent
    CType(Me.FmRepository, DevExpress.XtraEditors.PanelControl).Appearance.Options.UseBackColor = True
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.edTb_SezioneDoganale)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.lbTb_SezioneDoganale)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.cbTb_TipoImballaggio)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.lbTb_TipoImballaggio)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.edTb_FileCertificato)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.lbTb_FileCertificato)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.edTb_CartellaDestinazione)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.lbTb_CartellaDestinazione)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.edtb_cauzione)
    CType(Me.FmRepository, System.Windows.Forms.Control).Controls.Add(Me.lbtb_cauzione)
    Me.FmRepository.Location = New System.Drawing.Point(4, 772)
    CType(Me.FmRepository, System.Windows.Forms.Control).Margin = New System.Windows.Forms.Padding(4)
    CType(Me.FmRepository, System.Windows.Forms.Control).Name = "FmRepository"
    Me.FmRepository.Size = New System.Drawing.Size(456, 120)
    CType(Me.FmRepository, DevExpress.XtraEditors.GroupControl).Text = "ALTRI PARAMETRI"
    Me.FmRepository.Tile = True
    Me.FmRepository.TileIndex = 4
    CType(Me.edTb_SezioneDoganale, DevExpress.Utils.Controls.ControlBase).Cursor = System.Windows.Forms.Cursors.Default
    CType(Me.edTb_SezioneDoganale, DevExpress.XtraEditors.BaseEdit).EditValue = " "
    CType(Me.edTb_SezioneDoganale, NTSTextBox).Location = New System.Drawing.Point(128, 24)
    CType(Me.edTb_SezioneDoganale, System.Windows.Forms.Control).Name = "edTb_SezioneDoganale"
    CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.White
    CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
    CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
    CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
  End Sub
End Class
