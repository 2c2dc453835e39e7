Partial Class FRM15DICN
    Inherits FRM__CHIL

    'Attenzione, la seguente procedura è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Overridable Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15DICN))
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.pnfiltri = New SytaVan.NTSPanel()
        Me.fmEstremiDistinta = New SytaVan.NTSGroupBox()
        Me.rbDefinitiva = New SytaVan.NTSRadioButton()
        Me.rbProva = New SytaVan.NTSRadioButton()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.edDataDis = New SytaVan.NTSTextBoxData()
        Me.lbDataDis = New SytaVan.NTSLabel()
        Me.edNumDis = New SytaVan.NTSTextBoxNum()
        Me.lbNumDis = New SytaVan.NTSLabel()
        Me.edAnnoDis = New SytaVan.NTSTextBoxNum()
        Me.lbAnnoDis = New SytaVan.NTSLabel()
        Me.edNumDa = New SytaVan.NTSTextBoxNum()
        Me.edNumA = New SytaVan.NTSTextBoxNum()
        Me.edSerieDa = New SytaVan.NTSTextBoxStr()
        Me.edContoA = New SytaVan.NTSTextBoxNum()
        Me.edContoDa = New SytaVan.NTSTextBoxNum()
        Me.edDataA = New SytaVan.NTSTextBoxData()
        Me.edDataDa = New SytaVan.NTSTextBoxData()
        Me.lbAdata = New SytaVan.NTSLabel()
        Me.lbDadata = New SytaVan.NTSLabel()
        Me.lbAconto = New SytaVan.NTSLabel()
        Me.lbDaconto = New SytaVan.NTSLabel()
        Me.pnCommandbutton = New SytaVan.NTSPanel()
        Me.cmdOK = New SytaVan.NTSButton()
        Me.pnTop = New SytaVan.NTSPanel()
        Me.pnGrid = New SytaVan.NTSPanel()
        Me.fmElencoImpegni = New SytaVan.NTSGroupBox()
        Me.pnImpegni4 = New SytaVan.NTSPanel()
        Me.edNum31 = New SytaVan.NTSTextBoxNum()
        Me.edSerie31 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc31 = New SytaVan.NTSLabel()
        Me.edNum32 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc40 = New SytaVan.NTSLabel()
        Me.edSerie32 = New SytaVan.NTSTextBoxStr()
        Me.edSerie40 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc32 = New SytaVan.NTSLabel()
        Me.edNum40 = New SytaVan.NTSTextBoxNum()
        Me.edNum33 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc39 = New SytaVan.NTSLabel()
        Me.edSerie33 = New SytaVan.NTSTextBoxStr()
        Me.edSerie39 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc33 = New SytaVan.NTSLabel()
        Me.edNum39 = New SytaVan.NTSTextBoxNum()
        Me.edNum34 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc38 = New SytaVan.NTSLabel()
        Me.edSerie34 = New SytaVan.NTSTextBoxStr()
        Me.edSerie38 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc34 = New SytaVan.NTSLabel()
        Me.edNum38 = New SytaVan.NTSTextBoxNum()
        Me.edNum35 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc37 = New SytaVan.NTSLabel()
        Me.edSerie35 = New SytaVan.NTSTextBoxStr()
        Me.edSerie37 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc35 = New SytaVan.NTSLabel()
        Me.edNum37 = New SytaVan.NTSTextBoxNum()
        Me.edNum36 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc36 = New SytaVan.NTSLabel()
        Me.edSerie36 = New SytaVan.NTSTextBoxStr()
        Me.pnImpegni2 = New SytaVan.NTSPanel()
        Me.lbRagsoc13 = New SytaVan.NTSLabel()
        Me.edNum11 = New SytaVan.NTSTextBoxNum()
        Me.edSerie11 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc11 = New SytaVan.NTSLabel()
        Me.edNum12 = New SytaVan.NTSTextBoxNum()
        Me.edSerie12 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc20 = New SytaVan.NTSLabel()
        Me.lbRagsoc12 = New SytaVan.NTSLabel()
        Me.edSerie20 = New SytaVan.NTSTextBoxStr()
        Me.edNum13 = New SytaVan.NTSTextBoxNum()
        Me.edNum20 = New SytaVan.NTSTextBoxNum()
        Me.edSerie13 = New SytaVan.NTSTextBoxStr()
        Me.edSerie14 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc14 = New SytaVan.NTSLabel()
        Me.lbRagsoc19 = New SytaVan.NTSLabel()
        Me.edSerie19 = New SytaVan.NTSTextBoxStr()
        Me.edSerie15 = New SytaVan.NTSTextBoxStr()
        Me.edNum19 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc15 = New SytaVan.NTSLabel()
        Me.edNum16 = New SytaVan.NTSTextBoxNum()
        Me.edSerie16 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc16 = New SytaVan.NTSLabel()
        Me.lbRagsoc18 = New SytaVan.NTSLabel()
        Me.edNum17 = New SytaVan.NTSTextBoxNum()
        Me.edSerie18 = New SytaVan.NTSTextBoxStr()
        Me.edSerie17 = New SytaVan.NTSTextBoxStr()
        Me.edNum14 = New SytaVan.NTSTextBoxNum()
        Me.edNum18 = New SytaVan.NTSTextBoxNum()
        Me.edNum15 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc17 = New SytaVan.NTSLabel()
        Me.pnImpegni3 = New SytaVan.NTSPanel()
        Me.lbRagsoc30 = New SytaVan.NTSLabel()
        Me.edSerie30 = New SytaVan.NTSTextBoxStr()
        Me.edNum30 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc29 = New SytaVan.NTSLabel()
        Me.edSerie29 = New SytaVan.NTSTextBoxStr()
        Me.edNum29 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc28 = New SytaVan.NTSLabel()
        Me.edSerie28 = New SytaVan.NTSTextBoxStr()
        Me.edNum28 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc27 = New SytaVan.NTSLabel()
        Me.edSerie27 = New SytaVan.NTSTextBoxStr()
        Me.edNum27 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc26 = New SytaVan.NTSLabel()
        Me.edSerie26 = New SytaVan.NTSTextBoxStr()
        Me.edNum26 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc25 = New SytaVan.NTSLabel()
        Me.edSerie25 = New SytaVan.NTSTextBoxStr()
        Me.edNum25 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc24 = New SytaVan.NTSLabel()
        Me.edSerie24 = New SytaVan.NTSTextBoxStr()
        Me.edNum24 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc23 = New SytaVan.NTSLabel()
        Me.edSerie23 = New SytaVan.NTSTextBoxStr()
        Me.edNum23 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc22 = New SytaVan.NTSLabel()
        Me.edSerie22 = New SytaVan.NTSTextBoxStr()
        Me.edNum22 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc21 = New SytaVan.NTSLabel()
        Me.edNum21 = New SytaVan.NTSTextBoxNum()
        Me.edSerie21 = New SytaVan.NTSTextBoxStr()
        Me.pnImpegni1 = New SytaVan.NTSPanel()
        Me.edNum04 = New SytaVan.NTSTextBoxNum()
        Me.edNum01 = New SytaVan.NTSTextBoxNum()
        Me.edSerie01 = New SytaVan.NTSTextBoxStr()
        Me.edNum05 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc01 = New SytaVan.NTSLabel()
        Me.edNum02 = New SytaVan.NTSTextBoxNum()
        Me.edSerie02 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc02 = New SytaVan.NTSLabel()
        Me.edNum03 = New SytaVan.NTSTextBoxNum()
        Me.edSerie03 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc03 = New SytaVan.NTSLabel()
        Me.lbRagsoc10 = New SytaVan.NTSLabel()
        Me.edSerie04 = New SytaVan.NTSTextBoxStr()
        Me.edSerie10 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc04 = New SytaVan.NTSLabel()
        Me.edNum10 = New SytaVan.NTSTextBoxNum()
        Me.edSerie05 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc05 = New SytaVan.NTSLabel()
        Me.edNum06 = New SytaVan.NTSTextBoxNum()
        Me.edSerie06 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc06 = New SytaVan.NTSLabel()
        Me.edNum07 = New SytaVan.NTSTextBoxNum()
        Me.edSerie07 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc07 = New SytaVan.NTSLabel()
        Me.edNum08 = New SytaVan.NTSTextBoxNum()
        Me.lbRagsoc09 = New SytaVan.NTSLabel()
        Me.edSerie08 = New SytaVan.NTSTextBoxStr()
        Me.edSerie09 = New SytaVan.NTSTextBoxStr()
        Me.lbRagsoc08 = New SytaVan.NTSLabel()
        Me.edNum09 = New SytaVan.NTSTextBoxNum()
        Me.pnSelezione = New SytaVan.NTSPanel()
        Me.fmSelezioneImpegni = New SytaVan.NTSGroupBox()
        Me.edSerieA = New SytaVan.NTSTextBoxStr()
        Me.rbAlcuniNumeri = New SytaVan.NTSRadioButton()
        Me.rbTuttiNumeri = New SytaVan.NTSRadioButton()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.NtsLabel2 = New SytaVan.NTSLabel()
        Me.fmDataImpegni = New SytaVan.NTSGroupBox()
        Me.rbAlcuneDate = New SytaVan.NTSRadioButton()
        Me.rbTutteDate = New SytaVan.NTSRadioButton()
        Me.fmClienti = New SytaVan.NTSGroupBox()
        Me.rbAlcuniClienti = New SytaVan.NTSRadioButton()
        Me.rbTuttiClienti = New SytaVan.NTSRadioButton()
        Me.fmSelezione = New SytaVan.NTSGroupBox()
        Me.ckDatiContabili = New SytaVan.NTSCheckBox()
        Me.ckTutto = New SytaVan.NTSCheckBox()
        Me.cmdSeleziona = New SytaVan.NTSButton()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.fmEstremiDistinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEstremiDistinta.SuspendLayout()
        CType(Me.rbDefinitiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbProva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerieDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnCommandbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCommandbutton.SuspendLayout()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        CType(Me.fmElencoImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmElencoImpegni.SuspendLayout()
        CType(Me.pnImpegni4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpegni4.SuspendLayout()
        CType(Me.edNum31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnImpegni2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpegni2.SuspendLayout()
        CType(Me.edNum11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnImpegni3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpegni3.SuspendLayout()
        CType(Me.edSerie30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnImpegni1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImpegni1.SuspendLayout()
        CType(Me.edNum04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNum09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnSelezione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSelezione.SuspendLayout()
        CType(Me.fmSelezioneImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSelezioneImpegni.SuspendLayout()
        CType(Me.edSerieA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbAlcuniNumeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTuttiNumeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDataImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDataImpegni.SuspendLayout()
        CType(Me.rbAlcuneDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTutteDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmClienti.SuspendLayout()
        CType(Me.rbAlcuniClienti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTuttiClienti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSelezione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSelezione.SuspendLayout()
        CType(Me.ckDatiContabili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTutto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Location = New System.Drawing.Point(4, 68)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(156, 26)
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnfiltri
        '
        Me.pnfiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnfiltri.Appearance.Options.UseBackColor = True
        Me.pnfiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnfiltri.Controls.Add(Me.fmEstremiDistinta)
        Me.pnfiltri.Location = New System.Drawing.Point(4, 4)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(712, 104)
        '
        'fmEstremiDistinta
        '
        Me.fmEstremiDistinta.AllowDrop = True
        Me.fmEstremiDistinta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEstremiDistinta.Appearance.Options.UseBackColor = True
        Me.fmEstremiDistinta.Controls.Add(Me.rbDefinitiva)
        Me.fmEstremiDistinta.Controls.Add(Me.rbProva)
        Me.fmEstremiDistinta.Controls.Add(Me.lbTipoStampa)
        Me.fmEstremiDistinta.Controls.Add(Me.edDataDis)
        Me.fmEstremiDistinta.Controls.Add(Me.lbDataDis)
        Me.fmEstremiDistinta.Controls.Add(Me.edNumDis)
        Me.fmEstremiDistinta.Controls.Add(Me.lbNumDis)
        Me.fmEstremiDistinta.Controls.Add(Me.edAnnoDis)
        Me.fmEstremiDistinta.Controls.Add(Me.lbAnnoDis)
        Me.fmEstremiDistinta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmEstremiDistinta.Location = New System.Drawing.Point(0, 0)
        Me.fmEstremiDistinta.Name = "fmEstremiDistinta"
        Me.fmEstremiDistinta.Size = New System.Drawing.Size(712, 104)
        Me.fmEstremiDistinta.Text = "ESTREMI DISTINTA DA GENERARE"
        '
        'rbDefinitiva
        '
        Me.rbDefinitiva.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDefinitiva.Location = New System.Drawing.Point(544, 48)
        Me.rbDefinitiva.Name = "rbDefinitiva"
        Me.rbDefinitiva.NTSPictureChecked = ""
        Me.rbDefinitiva.NTSPictureUnchecked = ""
        Me.rbDefinitiva.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbDefinitiva.Properties.Appearance.Options.UseBackColor = True
        Me.rbDefinitiva.Properties.AutoHeight = False
        Me.rbDefinitiva.Properties.Caption = "Definitiva"
        Me.rbDefinitiva.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbDefinitiva.Properties.PictureChecked = CType(resources.GetObject("rbDefinitiva.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbDefinitiva.Properties.PictureUnchecked = CType(resources.GetObject("rbDefinitiva.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbDefinitiva.Size = New System.Drawing.Size(92, 20)
        '
        'rbProva
        '
        Me.rbProva.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbProva.Location = New System.Drawing.Point(444, 48)
        Me.rbProva.Name = "rbProva"
        Me.rbProva.NTSPictureChecked = ""
        Me.rbProva.NTSPictureUnchecked = ""
        Me.rbProva.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rbProva.Properties.Appearance.Options.UseBackColor = True
        Me.rbProva.Properties.AutoHeight = False
        Me.rbProva.Properties.Caption = "Prova"
        Me.rbProva.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbProva.Properties.PictureChecked = CType(resources.GetObject("rbProva.Properties.PictureChecked"), System.Drawing.Image)
        Me.rbProva.Properties.PictureUnchecked = CType(resources.GetObject("rbProva.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.rbProva.Size = New System.Drawing.Size(92, 20)
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(352, 48)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbTipoStampa.Size = New System.Drawing.Size(88, 20)
        Me.lbTipoStampa.Text = "Tipo stampa:"
        Me.lbTipoStampa.UseMnemonic = False
        '
        'edDataDis
        '
        Me.edDataDis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDis.Location = New System.Drawing.Point(220, 48)
        Me.edDataDis.Name = "edDataDis"
        Me.edDataDis.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDis.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataDis.Properties.MaxLength = 65536
        Me.edDataDis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDis.Size = New System.Drawing.Size(100, 20)
        '
        'lbDataDis
        '
        Me.lbDataDis.BackColor = System.Drawing.Color.Transparent
        Me.lbDataDis.Location = New System.Drawing.Point(176, 48)
        Me.lbDataDis.Name = "lbDataDis"
        Me.lbDataDis.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbDataDis.Size = New System.Drawing.Size(40, 20)
        Me.lbDataDis.Text = "Data:"
        Me.lbDataDis.UseMnemonic = False
        '
        'edNumDis
        '
        Me.edNumDis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumDis.Location = New System.Drawing.Point(76, 48)
        Me.edNumDis.ReadOnly = False
        Me.edNumDis.Name = "edNumDis"
        Me.edNumDis.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumDis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumDis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNumDis.Properties.MaxLength = 65536
        Me.edNumDis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDis.Size = New System.Drawing.Size(84, 20)
        '
        'lbNumDis
        '
        Me.lbNumDis.BackColor = System.Drawing.Color.Transparent
        Me.lbNumDis.Location = New System.Drawing.Point(4, 48)
        Me.lbNumDis.Name = "lbNumDis"
        Me.lbNumDis.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbNumDis.Size = New System.Drawing.Size(60, 20)
        Me.lbNumDis.Text = "Numero:"
        Me.lbNumDis.UseMnemonic = False
        '
        'edAnnoDis
        '
        Me.edAnnoDis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnoDis.Location = New System.Drawing.Point(76, 24)
        Me.edAnnoDis.Name = "edAnnoDis"
        Me.edAnnoDis.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnoDis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnoDis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnnoDis.Properties.MaxLength = 65536
        Me.edAnnoDis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDis.Size = New System.Drawing.Size(64, 20)
        '
        'lbAnnoDis
        '
        Me.lbAnnoDis.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnoDis.Location = New System.Drawing.Point(4, 24)
        Me.lbAnnoDis.Name = "lbAnnoDis"
        Me.lbAnnoDis.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbAnnoDis.Size = New System.Drawing.Size(60, 20)
        Me.lbAnnoDis.Text = "Anno:"
        Me.lbAnnoDis.UseMnemonic = False
        '
        'edNumDa
        '
        Me.edNumDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumDa.EditValue = "0"
        Me.edNumDa.Location = New System.Drawing.Point(65, 50)
        Me.edNumDa.Name = "edNumDa"
        Me.edNumDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumDa.Properties.Appearance.Options.UseBackColor = True
        Me.edNumDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNumDa.Properties.MaxLength = 65536
        Me.edNumDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDa.Size = New System.Drawing.Size(84, 20)
        '
        'edNumA
        '
        Me.edNumA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumA.EditValue = "9999"
        Me.edNumA.Location = New System.Drawing.Point(65, 74)
        Me.edNumA.Name = "edNumA"
        Me.edNumA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumA.Properties.Appearance.Options.UseBackColor = True
        Me.edNumA.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNumA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumA.Size = New System.Drawing.Size(84, 20)
        '
        'edSerieDa
        '
        Me.edSerieDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerieDa.Location = New System.Drawing.Point(154, 50)
        Me.edSerieDa.Name = "edSerieDa"
        Me.edSerieDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerieDa.Properties.Appearance.Options.UseBackColor = True
        Me.edSerieDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerieDa.Properties.MaxLength = 65536
        Me.edSerieDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerieDa.Size = New System.Drawing.Size(42, 20)
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(108, 74)
        Me.edContoA.Name = "edContoA"
        Me.edContoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoA.Properties.Appearance.Options.UseBackColor = True
        Me.edContoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoA.Properties.MaxLength = 65536
        Me.edContoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoA.Size = New System.Drawing.Size(84, 20)
        '
        'edContoDa
        '
        Me.edContoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoDa.EditValue = "0"
        Me.edContoDa.Location = New System.Drawing.Point(108, 50)
        Me.edContoDa.Name = "edContoDa"
        Me.edContoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edContoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.Location = New System.Drawing.Point(98, 74)
        Me.edDataA.Name = "edDataA"
        Me.edDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataA.Properties.MaxLength = 65536
        Me.edDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataA.Size = New System.Drawing.Size(100, 20)
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.Location = New System.Drawing.Point(98, 50)
        Me.edDataDa.Name = "edDataDa"
        Me.edDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataDa.Properties.MaxLength = 65536
        Me.edDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDa.Size = New System.Drawing.Size(100, 20)
        '
        'lbAdata
        '
        Me.lbAdata.BackColor = System.Drawing.Color.Transparent
        Me.lbAdata.Location = New System.Drawing.Point(29, 77)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbAdata.Size = New System.Drawing.Size(52, 17)
        Me.lbAdata.Text = "A data:"
        Me.lbAdata.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(29, 53)
        Me.lbDadata.Name = "lbDadata"
        Me.lbDadata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbDadata.Size = New System.Drawing.Size(61, 17)
        Me.lbDadata.Text = "Da data:"
        Me.lbDadata.UseMnemonic = False
        '
        'lbAconto
        '
        Me.lbAconto.BackColor = System.Drawing.Color.Transparent
        Me.lbAconto.Location = New System.Drawing.Point(31, 77)
        Me.lbAconto.Name = "lbAconto"
        Me.lbAconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbAconto.Size = New System.Drawing.Size(64, 17)
        Me.lbAconto.Text = "A cliente:"
        Me.lbAconto.UseMnemonic = False
        '
        'lbDaconto
        '
        Me.lbDaconto.BackColor = System.Drawing.Color.Transparent
        Me.lbDaconto.Location = New System.Drawing.Point(31, 53)
        Me.lbDaconto.Name = "lbDaconto"
        Me.lbDaconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FondoTrasparenteConMargini
        Me.lbDaconto.Size = New System.Drawing.Size(73, 17)
        Me.lbDaconto.Text = "Da cliente:"
        Me.lbDaconto.UseMnemonic = False
        '
        'pnCommandbutton
        '
        Me.pnCommandbutton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnCommandbutton.Appearance.Options.UseBackColor = True
        Me.pnCommandbutton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnCommandbutton.Controls.Add(Me.cmdSeleziona)
        Me.pnCommandbutton.Controls.Add(Me.cmdOK)
        Me.pnCommandbutton.Controls.Add(Me.cmdAnnulla)
        Me.pnCommandbutton.Location = New System.Drawing.Point(740, 4)
        Me.pnCommandbutton.Name = "pnCommandbutton"
        Me.pnCommandbutton.Size = New System.Drawing.Size(168, 104)
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(156, 26)
        Me.cmdOK.Text = "&Procedi"
        '
        'pnTop
        '
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.pnfiltri)
        Me.pnTop.Controls.Add(Me.pnCommandbutton)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(911, 112)
        '
        'pnGrid
        '
        Me.pnGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Appearance.Options.UseBackColor = True
        Me.pnGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrid.Controls.Add(Me.fmElencoImpegni)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 224)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(911, 315)
        '
        'fmElencoImpegni
        '
        Me.fmElencoImpegni.AllowDrop = True
        Me.fmElencoImpegni.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmElencoImpegni.Appearance.Options.UseBackColor = True
        Me.fmElencoImpegni.Controls.Add(Me.pnImpegni4)
        Me.fmElencoImpegni.Controls.Add(Me.pnImpegni2)
        Me.fmElencoImpegni.Controls.Add(Me.pnImpegni3)
        Me.fmElencoImpegni.Controls.Add(Me.pnImpegni1)
        Me.fmElencoImpegni.Location = New System.Drawing.Point(6, 6)
        Me.fmElencoImpegni.Name = "fmElencoImpegni"
        Me.fmElencoImpegni.Size = New System.Drawing.Size(900, 304)
        Me.fmElencoImpegni.Text = "ELENCO IMPEGNI"
        Me.fmElencoImpegni.Visible = False
        '
        'pnImpegni4
        '
        Me.pnImpegni4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnImpegni4.Appearance.Options.UseBackColor = True
        Me.pnImpegni4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnImpegni4.Controls.Add(Me.edNum31)
        Me.pnImpegni4.Controls.Add(Me.edSerie31)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc31)
        Me.pnImpegni4.Controls.Add(Me.edNum32)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc40)
        Me.pnImpegni4.Controls.Add(Me.edSerie32)
        Me.pnImpegni4.Controls.Add(Me.edSerie40)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc32)
        Me.pnImpegni4.Controls.Add(Me.edNum40)
        Me.pnImpegni4.Controls.Add(Me.edNum33)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc39)
        Me.pnImpegni4.Controls.Add(Me.edSerie33)
        Me.pnImpegni4.Controls.Add(Me.edSerie39)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc33)
        Me.pnImpegni4.Controls.Add(Me.edNum39)
        Me.pnImpegni4.Controls.Add(Me.edNum34)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc38)
        Me.pnImpegni4.Controls.Add(Me.edSerie34)
        Me.pnImpegni4.Controls.Add(Me.edSerie38)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc34)
        Me.pnImpegni4.Controls.Add(Me.edNum38)
        Me.pnImpegni4.Controls.Add(Me.edNum35)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc37)
        Me.pnImpegni4.Controls.Add(Me.edSerie35)
        Me.pnImpegni4.Controls.Add(Me.edSerie37)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc35)
        Me.pnImpegni4.Controls.Add(Me.edNum37)
        Me.pnImpegni4.Controls.Add(Me.edNum36)
        Me.pnImpegni4.Controls.Add(Me.lbRagsoc36)
        Me.pnImpegni4.Controls.Add(Me.edSerie36)
        Me.pnImpegni4.Location = New System.Drawing.Point(673, 22)
        Me.pnImpegni4.Name = "pnImpegni4"
        Me.pnImpegni4.Size = New System.Drawing.Size(222, 285)
        '
        'edNum31
        '
        Me.edNum31.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum31.EditValue = "0"
        Me.edNum31.Location = New System.Drawing.Point(3, 6)
        Me.edNum31.Name = "edNum31"
        Me.edNum31.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum31.Properties.Appearance.Options.UseBackColor = True
        Me.edNum31.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum31.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum31.Properties.MaxLength = 65536
        Me.edNum31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum31.Size = New System.Drawing.Size(84, 20)
        '
        'edSerie31
        '
        Me.edSerie31.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie31.Location = New System.Drawing.Point(92, 6)
        Me.edSerie31.Name = "edSerie31"
        Me.edSerie31.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerie31.Properties.Appearance.Options.UseBackColor = True
        Me.edSerie31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie31.Properties.MaxLength = 65536
        Me.edSerie31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie31.Size = New System.Drawing.Size(20, 20)
        '
        'lbRagsoc31
        '
        Me.lbRagsoc31.BackColor = System.Drawing.Color.Transparent
        Me.lbRagsoc31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbRagsoc31.Location = New System.Drawing.Point(117, 6)
        Me.lbRagsoc31.Name = "lbRagsoc31"
        Me.lbRagsoc31.Size = New System.Drawing.Size(100, 22)
        Me.lbRagsoc31.UseMnemonic = False
        '
        'edNum32
        '
        Me.edNum32.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNum32.EditValue = "0"
        Me.edNum32.Location = New System.Drawing.Point(3, 33)
        Me.edNum32.Name = "edNum32"
        Me.edNum32.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNum32.Properties.Appearance.Options.UseBackColor = True
        Me.edNum32.Properties.Appearance.Options.UseTextOptions = True
        Me.edNum32.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNum32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNum32.Properties.MaxLength = 65536
        Me.edNum32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNum32.Size = New System.Drawing.Size(84, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
