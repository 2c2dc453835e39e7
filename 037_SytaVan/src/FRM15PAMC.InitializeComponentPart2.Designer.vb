Partial Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    Public WithEvents NtsPanel1 As SytaVan.NTSPanel
    Public WithEvents fl15Gradi As SytaVan.NTSFlowLayoutPanel
    Public WithEvents fmPrincipale As SytaVan.NTSGroupBox
    Public WithEvents fmPigiato As SytaVan.NTSGroupBox
    Public WithEvents NtsLabel1 As SytaVan.NTSLabel
    Public WithEvents NtsTextBoxNum1 As SytaVan.NTSTextBoxNum
    Public WithEvents lbPmc_tipobfpigiatura As SytaVan.NTSLabel
    Public WithEvents lbPmc_tipobfsfecciatura As SytaVan.NTSLabel
    Public WithEvents lbPmc_tipobfsvinatura As SytaVan.NTSLabel
    Public WithEvents lbPmc_pigiatocausale As SytaVan.NTSLabel
    Public WithEvents lbPmc_pigiatocausalecar As SytaVan.NTSLabel
    Public WithEvents lbPmc_pigiatocod As SytaVan.NTSLabel

    ''' <summary>
    ''' The rest of InitializeComponent: the stalks' fields after their reason, the must (kg), pomace and
    ''' partly fermented must (MPF) groups, laid out as the other groups are; InitializeComponentPart3
    ''' goes on from the MPF's density box.
    ''' </summary>
    Private Sub InitializeComponentPart2()
        Me.edPmc_graspicausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_graspicausale
        '
        Me.lbXx_graspicausale.AutoEllipsis = True
        Me.lbXx_graspicausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_graspicausale.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_graspicausale.Name = "lbXx_graspicausale"
        Me.lbXx_graspicausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_graspicausale.UseMnemonic = False
        '
        'lbPmc_graspicod
        '
        Me.lbPmc_graspicod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_graspicod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_graspicod.Name = "lbPmc_graspicod"
        Me.lbPmc_graspicod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_graspicod.Text = "Articolo"
        Me.lbPmc_graspicod.UseMnemonic = False
        '
        'edPmc_graspicod
        '
        Me.edPmc_graspicod.EditValue = ""
        Me.edPmc_graspicod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_graspicod.Name = "edPmc_graspicod"
        Me.edPmc_graspicod.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_graspicod
        '
        Me.lbXx_graspicod.AutoEllipsis = True
        Me.lbXx_graspicod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_graspicod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_graspicod.Name = "lbXx_graspicod"
        Me.lbXx_graspicod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_graspicod.UseMnemonic = False
        '
        'lbPmc_graspigiorni
        '
        Me.lbPmc_graspigiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_graspigiorni.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_graspigiorni.Name = "lbPmc_graspigiorni"
        Me.lbPmc_graspigiorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_graspigiorni.Text = "Giorni"
        Me.lbPmc_graspigiorni.UseMnemonic = False
        '
        'edPmc_graspigiorni
        '
        Me.edPmc_graspigiorni.EditValue = "0"
        Me.edPmc_graspigiorni.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_graspigiorni.Name = "edPmc_graspigiorni"
        Me.edPmc_graspigiorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_graspiperc
        '
        Me.lbPmc_graspiperc.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_graspiperc.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_graspiperc.Name = "lbPmc_graspiperc"
        Me.lbPmc_graspiperc.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_graspiperc.Text = "Percentuale"
        Me.lbPmc_graspiperc.UseMnemonic = False
        '
        'edPmc_graspiperc
        '
        Me.edPmc_graspiperc.EditValue = "0"
        Me.edPmc_graspiperc.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_graspiperc.Name = "edPmc_graspiperc"
        Me.edPmc_graspiperc.Size = New System.Drawing.Size(124, 20)
        '
        'fmMostoKG
        '
        Me.fmMostoKG.Controls.Add(Me.lbPmc_mostokgcod)
        Me.fmMostoKG.Controls.Add(Me.edPmc_mostokgcod)
        Me.fmMostoKG.Controls.Add(Me.lbXx_mostokgcod)
        Me.fmMostoKG.Controls.Add(Me.lbPmc_mostokgcausalecar)
        Me.fmMostoKG.Controls.Add(Me.edPmc_mostokgcausalecar)
        Me.fmMostoKG.Controls.Add(Me.lbXx_mostokgcausalecar)
        Me.fmMostoKG.Controls.Add(Me.lbPmc_mostokgcausale)
        Me.fmMostoKG.Controls.Add(Me.edPmc_mostokgcausale)
        Me.fmMostoKG.Controls.Add(Me.lbXx_mostokgcausale)
        Me.fmMostoKG.Location = New System.Drawing.Point(4, 388)
        Me.fmMostoKG.Margin = New System.Windows.Forms.Padding(4)
        Me.fmMostoKG.Name = "fmMostoKG"
        Me.fmMostoKG.Size = New System.Drawing.Size(688, 100)
        Me.fmMostoKG.Text = "MOSTO (KG)"
        Me.fmMostoKG.Tile = True
        Me.fmMostoKG.TileIndex = 3
        '
        'lbPmc_mostokgcod
        '
        Me.lbPmc_mostokgcod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostokgcod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_mostokgcod.Name = "lbPmc_mostokgcod"
        Me.lbPmc_mostokgcod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostokgcod.Text = "Articolo"
        Me.lbPmc_mostokgcod.UseMnemonic = False
        '
        'edPmc_mostokgcod
        '
        Me.edPmc_mostokgcod.EditValue = ""
        Me.edPmc_mostokgcod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_mostokgcod.Name = "edPmc_mostokgcod"
        Me.edPmc_mostokgcod.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostokgcod
        '
        Me.lbXx_mostokgcod.AutoEllipsis = True
        Me.lbXx_mostokgcod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostokgcod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_mostokgcod.Name = "lbXx_mostokgcod"
        Me.lbXx_mostokgcod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostokgcod.UseMnemonic = False
        '
        'lbPmc_mostokgcausalecar
        '
        Me.lbPmc_mostokgcausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostokgcausalecar.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_mostokgcausalecar.Name = "lbPmc_mostokgcausalecar"
        Me.lbPmc_mostokgcausalecar.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostokgcausalecar.Text = "Causale (C)"
        Me.lbPmc_mostokgcausalecar.UseMnemonic = False
        '
        'edPmc_mostokgcausalecar
        '
        Me.edPmc_mostokgcausalecar.EditValue = "0"
        Me.edPmc_mostokgcausalecar.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_mostokgcausalecar.Name = "edPmc_mostokgcausalecar"
        Me.edPmc_mostokgcausalecar.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostokgcausalecar
        '
        Me.lbXx_mostokgcausalecar.AutoEllipsis = True
        Me.lbXx_mostokgcausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostokgcausalecar.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_mostokgcausalecar.Name = "lbXx_mostokgcausalecar"
        Me.lbXx_mostokgcausalecar.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostokgcausalecar.UseMnemonic = False
        '
        'lbPmc_mostokgcausale
        '
        Me.lbPmc_mostokgcausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostokgcausale.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_mostokgcausale.Name = "lbPmc_mostokgcausale"
        Me.lbPmc_mostokgcausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostokgcausale.Text = "Causale (S)"
        Me.lbPmc_mostokgcausale.UseMnemonic = False
        '
        'edPmc_mostokgcausale
        '
        Me.edPmc_mostokgcausale.EditValue = "0"
        Me.edPmc_mostokgcausale.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_mostokgcausale.Name = "edPmc_mostokgcausale"
        Me.edPmc_mostokgcausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostokgcausale
        '
        Me.lbXx_mostokgcausale.AutoEllipsis = True
        Me.lbXx_mostokgcausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostokgcausale.Location = New System.Drawing.Point(276, 72)
        Me.lbXx_mostokgcausale.Name = "lbXx_mostokgcausale"
        Me.lbXx_mostokgcausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostokgcausale.UseMnemonic = False
        '
        'fmVinaccia
        '
        Me.fmVinaccia.Controls.Add(Me.lbPmc_vinacciacod)
        Me.fmVinaccia.Controls.Add(Me.edPmc_vinacciacod)
        Me.fmVinaccia.Controls.Add(Me.lbXx_vinacciacod)
        Me.fmVinaccia.Controls.Add(Me.lbPmc_vinacciacausale)
        Me.fmVinaccia.Controls.Add(Me.edPmc_vinacciacausale)
        Me.fmVinaccia.Controls.Add(Me.lbXx_vinacciacausale)
        Me.fmVinaccia.Controls.Add(Me.lbPmc_vinacciagiorni)
        Me.fmVinaccia.Controls.Add(Me.edPmc_vinacciagiorni)
        Me.fmVinaccia.Controls.Add(Me.lbPmc_vinacciaperc)
        Me.fmVinaccia.Controls.Add(Me.edPmc_vinacciaperc)
        Me.fmVinaccia.Location = New System.Drawing.Point(4, 496)
        Me.fmVinaccia.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVinaccia.Name = "fmVinaccia"
        Me.fmVinaccia.Size = New System.Drawing.Size(688, 124)
        Me.fmVinaccia.Text = "VINACCIA"
        Me.fmVinaccia.Tile = True
        Me.fmVinaccia.TileIndex = 4
        '
        'lbPmc_vinacciacod
        '
        Me.lbPmc_vinacciacod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinacciacod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_vinacciacod.Name = "lbPmc_vinacciacod"
        Me.lbPmc_vinacciacod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinacciacod.Text = "Articolo"
        Me.lbPmc_vinacciacod.UseMnemonic = False
        '
        'edPmc_vinacciacod
        '
        Me.edPmc_vinacciacod.EditValue = ""
        Me.edPmc_vinacciacod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_vinacciacod.Name = "edPmc_vinacciacod"
        Me.edPmc_vinacciacod.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_vinacciacod
        '
        Me.lbXx_vinacciacod.AutoEllipsis = True
        Me.lbXx_vinacciacod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinacciacod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_vinacciacod.Name = "lbXx_vinacciacod"
        Me.lbXx_vinacciacod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinacciacod.UseMnemonic = False
        '
        'lbPmc_vinacciacausale
        '
        Me.lbPmc_vinacciacausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinacciacausale.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_vinacciacausale.Name = "lbPmc_vinacciacausale"
        Me.lbPmc_vinacciacausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinacciacausale.Text = "Causale (C)"
        Me.lbPmc_vinacciacausale.UseMnemonic = False
        '
        'edPmc_vinacciacausale
        '
        Me.edPmc_vinacciacausale.EditValue = "0"
        Me.edPmc_vinacciacausale.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_vinacciacausale.Name = "edPmc_vinacciacausale"
        Me.edPmc_vinacciacausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_vinacciacausale
        '
        Me.lbXx_vinacciacausale.AutoEllipsis = True
        Me.lbXx_vinacciacausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinacciacausale.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_vinacciacausale.Name = "lbXx_vinacciacausale"
        Me.lbXx_vinacciacausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinacciacausale.UseMnemonic = False
        '
        'lbPmc_vinacciagiorni
        '
        Me.lbPmc_vinacciagiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinacciagiorni.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_vinacciagiorni.Name = "lbPmc_vinacciagiorni"
        Me.lbPmc_vinacciagiorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinacciagiorni.Text = "Giorni"
        Me.lbPmc_vinacciagiorni.UseMnemonic = False
        '
        'edPmc_vinacciagiorni
        '
        Me.edPmc_vinacciagiorni.EditValue = "0"
        Me.edPmc_vinacciagiorni.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_vinacciagiorni.Name = "edPmc_vinacciagiorni"
        Me.edPmc_vinacciagiorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_vinacciaperc
        '
        Me.lbPmc_vinacciaperc.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinacciaperc.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_vinacciaperc.Name = "lbPmc_vinacciaperc"
        Me.lbPmc_vinacciaperc.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinacciaperc.Text = "Percentuale"
        Me.lbPmc_vinacciaperc.UseMnemonic = False
        '
        'edPmc_vinacciaperc
        '
        Me.edPmc_vinacciaperc.EditValue = "0"
        Me.edPmc_vinacciaperc.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_vinacciaperc.Name = "edPmc_vinacciaperc"
        Me.edPmc_vinacciaperc.Size = New System.Drawing.Size(124, 20)
        '
        'fmMPF
        '
        Me.fmMPF.Controls.Add(Me.lbPmc_mostocod)
        Me.fmMPF.Controls.Add(Me.edPmc_mostocod)
        Me.fmMPF.Controls.Add(Me.lbXx_mostocod)
        Me.fmMPF.Controls.Add(Me.lbPmc_mostocausalecar)
        Me.fmMPF.Controls.Add(Me.edPmc_mostocausalecar)
        Me.fmMPF.Controls.Add(Me.lbXx_mostocausalecar)
        Me.fmMPF.Controls.Add(Me.lbPmc_mostocausale)
        Me.fmMPF.Controls.Add(Me.edPmc_mostocausale)
        Me.fmMPF.Controls.Add(Me.lbXx_mostocausale)
        Me.fmMPF.Controls.Add(Me.lbPmc_mostogiorni)
        Me.fmMPF.Controls.Add(Me.edPmc_mostogiorni)
        Me.fmMPF.Controls.Add(Me.lbPmc_massavolmpf)
        Me.fmMPF.Controls.Add(Me.edPmc_massavolmpf)
        Me.fmMPF.Controls.Add(Me.ckPmc_aggmassavolmpf)
        Me.fmMPF.Controls.Add(Me.ckPmc_aggvascampf)
        Me.fmMPF.Location = New System.Drawing.Point(4, 628)
        Me.fmMPF.Margin = New System.Windows.Forms.Padding(4)
        Me.fmMPF.Name = "fmMPF"
        Me.fmMPF.Size = New System.Drawing.Size(688, 196)
        Me.fmMPF.Text = "MOSTO PARZIALMENTE FERMENTATO"
        Me.fmMPF.Tile = True
        Me.fmMPF.TileIndex = 5
        '
        'lbPmc_mostocod
        '
        Me.lbPmc_mostocod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostocod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_mostocod.Name = "lbPmc_mostocod"
        Me.lbPmc_mostocod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostocod.Text = "Articolo"
        Me.lbPmc_mostocod.UseMnemonic = False
        '
        'edPmc_mostocod
        '
        Me.edPmc_mostocod.EditValue = ""
        Me.edPmc_mostocod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_mostocod.Name = "edPmc_mostocod"
        Me.edPmc_mostocod.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostocod
        '
        Me.lbXx_mostocod.AutoEllipsis = True
        Me.lbXx_mostocod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostocod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_mostocod.Name = "lbXx_mostocod"
        Me.lbXx_mostocod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostocod.UseMnemonic = False
        '
        'lbPmc_mostocausalecar
        '
        Me.lbPmc_mostocausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostocausalecar.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_mostocausalecar.Name = "lbPmc_mostocausalecar"
        Me.lbPmc_mostocausalecar.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostocausalecar.Text = "Causale (C)"
        Me.lbPmc_mostocausalecar.UseMnemonic = False
        '
        'edPmc_mostocausalecar
        '
        Me.edPmc_mostocausalecar.EditValue = "0"
        Me.edPmc_mostocausalecar.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_mostocausalecar.Name = "edPmc_mostocausalecar"
        Me.edPmc_mostocausalecar.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostocausalecar
        '
        Me.lbXx_mostocausalecar.AutoEllipsis = True
        Me.lbXx_mostocausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostocausalecar.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_mostocausalecar.Name = "lbXx_mostocausalecar"
        Me.lbXx_mostocausalecar.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostocausalecar.UseMnemonic = False
        '
        'lbPmc_mostocausale
        '
        Me.lbPmc_mostocausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostocausale.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_mostocausale.Name = "lbPmc_mostocausale"
        Me.lbPmc_mostocausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostocausale.Text = "Causale (S)"
        Me.lbPmc_mostocausale.UseMnemonic = False
        '
        'edPmc_mostocausale
        '
        Me.edPmc_mostocausale.EditValue = "0"
        Me.edPmc_mostocausale.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_mostocausale.Name = "edPmc_mostocausale"
        Me.edPmc_mostocausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_mostocausale
        '
        Me.lbXx_mostocausale.AutoEllipsis = True
        Me.lbXx_mostocausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_mostocausale.Location = New System.Drawing.Point(276, 72)
        Me.lbXx_mostocausale.Name = "lbXx_mostocausale"
        Me.lbXx_mostocausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_mostocausale.UseMnemonic = False
        '
        'lbPmc_mostogiorni
        '
        Me.lbPmc_mostogiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_mostogiorni.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_mostogiorni.Name = "lbPmc_mostogiorni"
        Me.lbPmc_mostogiorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_mostogiorni.Text = "Giorni"
        Me.lbPmc_mostogiorni.UseMnemonic = False
        '
        'edPmc_mostogiorni
        '
        Me.edPmc_mostogiorni.EditValue = "0"
        Me.edPmc_mostogiorni.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_mostogiorni.Name = "edPmc_mostogiorni"
        Me.edPmc_mostogiorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_massavolmpf
        '
        Me.lbPmc_massavolmpf.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_massavolmpf.Location = New System.Drawing.Point(4, 120)
        Me.lbPmc_massavolmpf.Name = "lbPmc_massavolmpf"
        Me.lbPmc_massavolmpf.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_massavolmpf.Text = "Massa volumica"
        Me.lbPmc_massavolmpf.UseMnemonic = False
        '
        'edPmc_massavolmpf
        '
        Me.edPmc_massavolmpf.EditValue = "0"
        Me.edPmc_massavolmpf.Location = New System.Drawing.Point(148, 120)
        Me.edPmc_massavolmpf.Name = "edPmc_massavolmpf"
    End Sub
End Class
