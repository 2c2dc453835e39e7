Partial Class FRM15HHAL
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart5()
        '
        'lbTb_alet5
        '
        Me.lbTb_alet5.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet5.Location = New System.Drawing.Point(4, 120)
        Me.lbTb_alet5.Name = "lbTb_alet5"
        Me.lbTb_alet5.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet5.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet5.Text = "(E) Da 5,5 a 8% vol."
        Me.lbTb_alet5.UseMnemonic = False
        '
        'lbTb_alet9
        '
        Me.lbTb_alet9.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet9.Location = New System.Drawing.Point(320, 24)
        Me.lbTb_alet9.Name = "lbTb_alet9"
        Me.lbTb_alet9.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet9.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alet9.Text = "(I) Da 4 a 5,5% vol."
        Me.lbTb_alet9.UseMnemonic = False
        '
        'lbTb_alet8
        '
        Me.lbTb_alet8.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet8.Location = New System.Drawing.Point(4, 192)
        Me.lbTb_alet8.Name = "lbTb_alet8"
        Me.lbTb_alet8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet8.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet8.Text = "(H) Da 1,2 a 4% vol."
        Me.lbTb_alet8.UseMnemonic = False
        '
        'lbTb_alet7
        '
        Me.lbTb_alet7.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet7.Location = New System.Drawing.Point(4, 168)
        Me.lbTb_alet7.Name = "lbTb_alet7"
        Me.lbTb_alet7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet7.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet7.Text = "(G) Inferiore a 5,5% vol."
        Me.lbTb_alet7.UseMnemonic = False
        '
        'lbTb_alet6
        '
        Me.lbTb_alet6.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet6.Location = New System.Drawing.Point(4, 144)
        Me.lbTb_alet6.Name = "lbTb_alet6"
        Me.lbTb_alet6.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet6.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet6.Text = "(F) Inferiore a 6% vol."
        Me.lbTb_alet6.UseMnemonic = False
        '
        'lbTb_alet4
        '
        Me.lbTb_alet4.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet4.Location = New System.Drawing.Point(4, 96)
        Me.lbTb_alet4.Name = "lbTb_alet4"
        Me.lbTb_alet4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet4.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet4.Text = "(D) Da 2,8 a 5,5% vol."
        Me.lbTb_alet4.UseMnemonic = False
        '
        'lbTb_alet3
        '
        Me.lbTb_alet3.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet3.Location = New System.Drawing.Point(4, 72)
        Me.lbTb_alet3.Name = "lbTb_alet3"
        Me.lbTb_alet3.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet3.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet3.Text = "(C) Da 1,2 a 2,8% vol."
        Me.lbTb_alet3.UseMnemonic = False
        '
        'lbTb_alet2
        '
        Me.lbTb_alet2.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet2.Location = New System.Drawing.Point(4, 48)
        Me.lbTb_alet2.Name = "lbTb_alet2"
        Me.lbTb_alet2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet2.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet2.Text = "(B) Da 1,2 a 6% vol."
        Me.lbTb_alet2.UseMnemonic = False
        '
        'lbTb_alet1
        '
        Me.lbTb_alet1.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet1.Location = New System.Drawing.Point(4, 24)
        Me.lbTb_alet1.Name = "lbTb_alet1"
        Me.lbTb_alet1.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet1.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet1.Text = "(A) Fino a 8,5% vol."
        Me.lbTb_alet1.UseMnemonic = False
        '
        'NtsPanel2
        '
        Me.NtsPanel2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel2.Appearance.Options.UseBackColor = True
        Me.NtsPanel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel2.Controls.Add(Me.edTb_alet)
        Me.NtsPanel2.Controls.Add(Me.lbTb_alet)
        Me.NtsPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.NtsPanel2.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel2.Name = "NtsPanel2"
        Me.NtsPanel2.Size = New System.Drawing.Size(642, 39)
        '
        'edTb_alet
        '
        Me.edTb_alet.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alet.EditValue = "0"
        Me.edTb_alet.Location = New System.Drawing.Point(148, 4)
        Me.edTb_alet.Name = "edTb_alet"
        Me.edTb_alet.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alet.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alet.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alet.Properties.MaxLength = 65536
        Me.edTb_alet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alet.Size = New System.Drawing.Size(72, 20)
        '
        'lbTb_alet
        '
        Me.lbTb_alet.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alet.Location = New System.Drawing.Point(4, 4)
        Me.lbTb_alet.Name = "lbTb_alet"
        Me.lbTb_alet.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.BordeInferiore
        Me.lbTb_alet.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alet.Text = "Aliquota normale"
        Me.lbTb_alet.UseMnemonic = False
        '
        'pnTop
        '
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.lbInfo)
        Me.pnTop.Controls.Add(Me.edtb_codstat)
        Me.pnTop.Controls.Add(Me.lbTb_codstat)
        Me.pnTop.Controls.Add(Me.edTb_fine)
        Me.pnTop.Controls.Add(Me.lbTb_iniz)
        Me.pnTop.Controls.Add(Me.lbTb_fine)
        Me.pnTop.Controls.Add(Me.edTb_iniz)
        Me.pnTop.Controls.Add(Me.edTb_desstat)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Margin = New System.Windows.Forms.Padding(4)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(644, 144)
        '
        'lbInfo
        '
        Me.lbInfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbInfo.Location = New System.Drawing.Point(10, 50)
        Me.lbInfo.Multiline = True
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.ReadOnly = True
        Me.lbInfo.Size = New System.Drawing.Size(614, 88)
        Me.lbInfo.TabIndex = 555
        Me.lbInfo.TabStop = False
        '
        'edtb_codstat
        '
        Me.edtb_codstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_codstat.EditValue = ""
        Me.edtb_codstat.Location = New System.Drawing.Point(104, 4)
        Me.edtb_codstat.Name = "edtb_codstat"
        Me.edtb_codstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_codstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_codstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_codstat.Properties.MaxLength = 65536
        Me.edtb_codstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_codstat.Size = New System.Drawing.Size(64, 20)
        '
        'pnAliquote
        '
        Me.pnAliquote.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnAliquote.Appearance.Options.UseBackColor = True
        Me.pnAliquote.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnAliquote.Controls.Add(Me.pnMain)
        Me.pnAliquote.Controls.Add(Me.pnTop)
        Me.pnAliquote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnAliquote.Location = New System.Drawing.Point(0, 28)
        Me.pnAliquote.Name = "pnAliquote"
        Me.pnAliquote.Size = New System.Drawing.Size(644, 483)
        '
        'pnMain
        '
        Me.pnMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMain.Appearance.Options.UseBackColor = True
        Me.pnMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMain.Controls.Add(Me.tsAliquote)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 144)
        Me.pnMain.Margin = New System.Windows.Forms.Padding(4)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(644, 339)
        '
        'FRM15HHAL
        '
        Me.ClientSize = New System.Drawing.Size(644, 511)
        Me.Controls.Add(Me.pnAliquote)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FRM15HHAL"
        Me.Text = "ALIQUOTE ACCISE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_iniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_desstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_fine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsAliquote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsAliquote.ResumeLayout(False)
        Me.NtsTabPage4.ResumeLayout(False)
        CType(Me.NtsGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsGroupBox3.ResumeLayout(False)
        CType(Me.edTb_alpi16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alpi1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel3.ResumeLayout(False)
        CType(Me.edTb_alpi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnTabPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPage1.ResumeLayout(False)
        CType(Me.fmTabPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmTabPage1.ResumeLayout(False)
        CType(Me.edTb_alvt16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTabPage1Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPage1Top.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.NtsGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsGroupBox1.ResumeLayout(False)
        CType(Me.edTb_alvs16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alvs1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel1.ResumeLayout(False)
        CType(Me.edTb_alvs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage3.ResumeLayout(False)
        CType(Me.NtsGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsGroupBox2.ResumeLayout(False)
        CType(Me.edTb_alet16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_alet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel2.ResumeLayout(False)
        CType(Me.edTb_alet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edtb_codstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnAliquote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnAliquote.ResumeLayout(False)
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
