Partial Class FRM15ACTL
    Inherits SytaVan.FRM__CHIL

    Private components As System.ComponentModel.IContainer

    Private Moduli_P As Integer = 1073741823
    Private ModuliExt_P As Integer = 1024
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public dcNufo As New BindingSource
    Public dttOpens As New DataTable
    Public dcBoll As New BindingSource
    Public dcBollc As New BindingSource
    Public dcBollRighe As New BindingSource

    Public dttUm As DataTable = Nothing

    Public Operazioni As New List(Of String)

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>Legge i dati salvati dell'ultimo documento inserito e inserisce i valori impostati per default.</summary>
    Public Overridable Sub LeggiEdasRecent()

        cbTipoDoc.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoDoc", "0", " ", "0")    'Tipo Documento
        edAnnoDoc.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASAnnoDoc", "0", " ", "0")
        edSerieDoc.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASSerieDoc", "0", " ", "0")
        ckInvioDifferito.Checked = CBool(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASInvioDifferito", "0", " ", "0"))
        ckTrasportoRinfusa.Checked = CBool(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASTrasportoRinfusa", "0", " ", "0"))
        ckNessunVersamento.Checked = CBool(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASNessunVersamento", "0", " ", "0"))
        cbTipoMessaggio.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoMessaggio", "0", " ", "0")
        cbUMTrasporto.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASUMTrasporto", "0", " ", "0")
        edDurataTrasporto.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASDurataTrasporto", "0", " ", "0")
        cbResponsabileTrasporto.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASResponsabileTrasporto", "0", " ", "0")
        cbTipoSpeditore.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoSpeditore", "0", " ", "0")
        cbModTrasporto.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASModTrasporto", "0", " ", "0")
        edCodiceSpeditore.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceSpeditore", "0", " ", "0")
        edCognomeConducente.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASCognomeConducente", "0", " ", "0")
        edNomeConducente.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASNomeConducente", "0", " ", "0")
        cbTipoDestinazione.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoDestinazione", "0", " ", "0")
        edUfficioDestinazione.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASUfficioDestinazione", "0", " ", "0")
        edCodiceFiscaleProprietario.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceFiscaleProprietario", "0", " ", "0")
        edCodiceFiscaleSoggettoObbligato.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceFiscaleSoggettoObbligato", "0", " ", "0")
        edCodicePagamento.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASCodicePagamento", "0", " ", "0")
        cbUnitaTrasporto.SelectedValue = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASUnitaTrasporto", "0", " ", "0")
        edIdentificativoTrasporto.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASIdentificativoTrasporto", "0", " ", "0")
        edIdentificazioneSigilli.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASIdentificazioneSigilli", "0", " ", "0")
        edInformazioniSigilli.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASInformazioniSigilli", "0", " ", "0")
        edInformazioniAggiuntive.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASInformazioniAggiuntive", "0", " ", "0")
        edPesoAVuoto.Text = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EDASPesoAVuoto", "0", " ", "0")

    End Sub

End Class
