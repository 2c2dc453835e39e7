' Manages the selection filters of a form: a customer code range, a commitment number and series
' range, a commitment date range, and a list of up to forty rows that each name one commitment by
' series and number. Each radio pair calls a Selezione method that either writes the full range
' into the from/to boxes and locks them, or unlocks them for editing. ckTutto forces every "all"
' option and disables the filter frames. Validators compare each from/to pair after an edit and
' restore the full range when they are inverted. Row lookups and the picker opened by cmdSeleziona
' share state through oCleDica.
Imports SytaVan.CLN__STD

Partial Public Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' The check is skipped while the upper box still holds 999999999, the value SelezioneClienti
    ''' writes for "all". An inverted pair, e.g. from 500 and to 200, resets both boxes to
    ''' 0..999999999, not just the edited one.
    ''' </summary>
    Public Overridable Sub edContoA_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edContoA.Validated
        Try

            If edContoA.Text <> "999999999" Then
                If NTSCInt(edContoDa.Text) > NTSCInt(edContoA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721677709, "Il codice cliente iniziale non può essere superiore a quello finale"))
                    edContoA.Text = "999999999"
                    edContoDa.Text = "0"
                End If
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    ''' <summary>
    ''' A lower bound of "0" is the "all" value, so it is not checked. An inverted pair resets the
    ''' numbers and the series to "" through "Z". Otherwise the upper bound takes the lower value,
    ''' so entering 120 gives the range 120..120 until the upper box is edited.
    ''' </summary>
    Public Overridable Sub edNumDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edNumDa.Validated
        Try

            If edNumDa.Text <> "0" Then
                If NTSCInt(edNumDa.Text) > NTSCInt(edNumA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721666609, "Il numero impegno iniziale non può essere superiore a quello finale"))
                    edNumA.Text = "999999999"
                    edNumDa.Text = "0"
                    edSerieDa.Text = ""
                    edSerieA.Text = "Z"
                Else
                    edNumA.Text = edNumDa.Text
                End If
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors edNumDa_Validated but never copies a value back. Only an inverted pair changes
    ''' anything here, and it resets numbers and series together.
    ''' </summary>
    Public Overridable Sub edNumA_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edNumA.Validated
        Try


            If edNumA.Text <> "999999999" Then
                If NTSCInt(edNumDa.Text) > NTSCInt(edNumA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721666609, "Il numero impegno iniziale non può essere superiore a quello finale"))
                    edNumA.Text = "999999999"
                    edNumDa.Text = "0"
                    edSerieDa.Text = ""
                    edSerieA.Text = "Z"
                End If
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An inverted pair resets the start to 01/01 of the year typed in edAnnoDis and the end to the
    ''' fixed upper date. A valid start is copied into the end, which makes a single-day range.
    ''' </summary>
    Public Overridable Sub edDataDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDataDa.Validated
        Try

            If edDataDa.Text IsNot Nothing Then
                If NTSCDate(edDataDa.Text) > NTSCDate(edDataA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721678809, "La data impegno iniziale non può essere superiore a quella finale"))
                    edDataDa.Text = IntSetDate("01/01/" & edAnnoDis.Text)
                    edDataA.Text = IntSetDate("31/12/2099")
                Else
                    edDataA.Text = edDataDa.Text
                End If
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Only the inverted case is handled here. A valid end date is left as typed.
    ''' </summary>
    Public Overridable Sub edDataA_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDataA.Validated

        Try
            If edDataA.Text IsNot Nothing Then
                If NTSCDate(edDataDa.Text) > NTSCDate(edDataA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721678809, "La data impegno iniziale non può essere superiore a quella finale"))
                    edDataDa.Text = IntSetDate("01/01/" & edAnnoDis.Text)
                    edDataA.Text = IntSetDate("31/12/2099")
                End If
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Both radios of the pair call SelezioneNumeri. The "some" radio passes its negated state, so
    ''' Tutti always means the "all" option is selected.
    ''' </summary>
    Private Sub rbTuttiNumeri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTuttiNumeri.CheckedChanged
        Call SelezioneNumeri(rbTuttiNumeri.Checked)
    End Sub
    Private Sub rbAlcuniNumeri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAlcuniNumeri.CheckedChanged
        Call SelezioneNumeri(Not (rbAlcuniNumeri.Checked))
    End Sub
    ''' <summary>
    ''' The number range and the explicit list in fmElencoImpegni are made mutually exclusive.
    ''' Choosing "all" resets and locks the range and enables the list. Choosing a custom range
    ''' unlocks the range and disables the list.
    ''' </summary>
    Public Overridable Sub SelezioneNumeri(ByVal Tutti As Boolean)

        Try
            If Tutti Then
                edNumDa.Text = "0"
                edSerieDa.Text = ""
                edNumA.Text = "999999999"
                edSerieA.Text = "Z"
                edNumDa.Enabled = False
                edNumA.Enabled = False
                edSerieA.Enabled = False
                edSerieDa.Enabled = False
                fmElencoImpegni.Enabled = True

            Else
                edNumDa.Enabled = True
                edNumA.Enabled = True
                edSerieA.Enabled = True
                edSerieDa.Enabled = True
                fmElencoImpegni.Enabled = False

            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    Private Sub rbTuttiClienti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTuttiClienti.CheckedChanged
        Call SelezioneClienti(rbTuttiClienti.Checked)
    End Sub
    Private Sub rbAlcuniClienti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAlcuniClienti.CheckedChanged
        Call SelezioneClienti(Not (rbAlcuniClienti.Checked))
    End Sub
    ''' <summary>
    ''' The "all" values written here are the same sentinels edContoA_Validated skips.
    ''' </summary>
    Public Overridable Sub SelezioneClienti(ByVal Tutti As Boolean)
        Try
            If Tutti Then
                edContoDa.Text = "0"
                edContoA.Text = "999999999"
                edContoDa.Enabled = False
                edContoA.Enabled = False
            Else
                edContoDa.Enabled = True
                edContoA.Enabled = True
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub

    Private Sub rbTutteDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTutteDate.CheckedChanged
        Call SelezioneDate(rbTutteDate.Checked)
    End Sub
    Private Sub rbAlcuneDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAlcuneDate.CheckedChanged
        Call SelezioneDate(Not (rbAlcuneDate.Checked))
    End Sub
    ''' <summary>
    ''' "All" dates starts from 01/01 of the edAnnoDis year. If that box holds no valid year, the
    ''' resulting error goes to GestErr.
    ''' </summary>
    Public Overridable Sub SelezioneDate(ByVal Tutti As Boolean)

        Try
            If Tutti Then
                edDataDa.Text = IntSetDate("01/01/" & edAnnoDis.Text)
                edDataA.Text = IntSetDate("31/12/2099")
                edDataDa.Enabled = False
                edDataA.Enabled = False
            Else
                edDataDa.Enabled = True
                edDataA.Enabled = True
            End If
        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Setting the "all" radios raises their CheckedChanged handlers whenever the value changes, so
    ''' the boxes are reset before the frames are disabled. Unchecking enables all four frames,
    ''' including fmElencoImpegni, whatever the number radio says.
    ''' </summary>
    Private Sub ckTutto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTutto.CheckedChanged

        If ckTutto.Checked Then

            rbTutteDate.Checked = True
            rbTuttiClienti.Checked = True
            rbTuttiNumeri.Checked = True
            fmClienti.Enabled = False
            fmDataImpegni.Enabled = False
            fmSelezioneImpegni.Enabled = False
            fmElencoImpegni.Enabled = False

        Else
            fmClienti.Enabled = True
            fmDataImpegni.Enabled = True
            fmSelezioneImpegni.Enabled = True
            fmElencoImpegni.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' One handler serves the forty series boxes. The row suffix comes from the sender's name:
    ''' "edSerie07" gives "07", which locates edNum07 and lbRagsoc07 inside fmElencoImpegni.
    ''' </summary>
    Private Sub edSerie_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        edSerie01.Validating, edSerie02.Validating, edSerie03.Validating, edSerie04.Validating, edSerie05.Validating, edSerie06.Validating, edSerie07.Validating, edSerie08.Validating, edSerie09.Validating,
        edSerie10.Validating, edSerie11.Validating, edSerie12.Validating, edSerie13.Validating, edSerie14.Validating, edSerie15.Validating, edSerie16.Validating, edSerie17.Validating, edSerie18.Validating, edSerie19.Validating,
        edSerie20.Validating, edSerie21.Validating, edSerie22.Validating, edSerie23.Validating, edSerie24.Validating, edSerie25.Validating, edSerie26.Validating, edSerie27.Validating, edSerie28.Validating, edSerie29.Validating,
        edSerie30.Validating, edSerie31.Validating, edSerie32.Validating, edSerie33.Validating, edSerie34.Validating, edSerie35.Validating, edSerie36.Validating, edSerie37.Validating, edSerie38.Validating, edSerie39.Validating,
        edSerie40.Validating

        Dim edserie As NTSTextBoxStr
        Dim sSuffisso As String
        Dim edNum As NTSTextBoxNum
        Dim lbRagSoc As NTSLabel
        Dim lConto As Integer
        Dim lNumImp As Integer
        Dim lData As Date
        Dim bProvComp As Boolean

        Try

            ' The sender must be an NTSTextBoxStr. Any other control makes the cast throw, and
            ' GestErr handles it.
            edserie = sender
            sSuffisso = edserie.Name.Replace("edSerie", "")
            edNum = NTSFindControlByName(fmElencoImpegni, "edNum" & sSuffisso)
            lbRagSoc = NTSFindControlByName(fmElencoImpegni, "lbRagsoc" & sSuffisso)

            ' A row whose number is zero or less is cleared instead of looked up.
            If NTSCInt(edNum.Text) > 0 Then

                ' These start blank for each lookup. After EsisteImpegno returns, lNumImp and
                ' lConto are read to decide the follow-up messages.
                lConto = 0
                lNumImp = 0
                lData = NTSCDate(Nothing)
                bProvComp = False
                ' The lookup uses type "R", the year from edAnnoDis, and the row's series and
                ' number. A miss clears the row, setting the series to a single space and the
                ' number to "0".
                If Not oCleDica.EsisteImpegno(oApp.Ditta, "R", NTSCInt(edAnnoDis.Text), edserie.Text, NTSCInt(edNum.Text), lbRagSoc.Text, lConto,
                                              lNumImp, lData, bProvComp) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128581693721678809, "Impegno cliente non trovato."))
                    edserie.Text = " "
                    edNum.Text = "0"
                    lbRagSoc.Text = ""
                Else
                    ' A positive lNumImp means the commitment already sits on another list, whose
                    ' number the message shows. The row is kept anyway.
                    If lNumImp > 0 Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 128581693721678819, String.Format("Impegno cliente già presente sulla distinta numero {0}.", lNumImp.ToString)))
                    End If

                    ' The credit check opens only when the lookup returned a customer and
                    ' ckDatiContabili is ticked.
                    If lConto > 0 Then
                        If ckDatiContabili.Checked Then
                            Call CheckFidoInsol(lConto)
                        End If
                    End If
                End If
            Else
                edserie.Text = " "
                edNum.Text = "0"
                lbRagSoc.Text = ""
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Reads tb_escomp from the first row that ValCodiceDb returns for TABANAZ. If no row comes
    ''' back, Rows(0) throws, GestErr handles it, and no child form opens.
    ''' </summary>
    Public Overridable Sub CheckFidoInsol(ByVal lConto As Integer)

        Dim dcs As New CLE__DCST
        Dim Param As New CLE__CLDP

        Try

            Dim dtAnaz As New DataTable
            oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", dtAnaz, "", "", "")

            ' The account, the tb_escomp value and today's short date string are set on dcs, and
            ' its four boolean options are switched on. dcs then travels to the child as ctlPar1.
            With dcs
                .lConto = lConto
                .nEscomp = NTSCInt(dtAnaz.Rows(0).Item("tb_escomp"))
                .strData = Date.Now.ToShortDateString
                .bVisForm = True
                .bControllaFido = True
                .bControllaInsoluti = True
                .bStatPagamenti = True
            End With
            Param.ctlPar1 = dcs
            Param.Ditta = DittaCorrente
            Param.strNomProg = "BNCGHLPA"

            ' The child form receives Param, which holds the current company and the program name
            ' "BNCGHLPA".
            oMenu.RunChild("SytaVan", "FRMCGDCST", "", DittaCorrente, "", "BNCGDCST", Param, "", True, True)

        Catch Err As Exception
            GestErr(Err, Me)
        End Try
    End Sub

    ''' <summary>
    ''' lSenuInstid is copied from lIITTOltomo only after ResetTblInstId has been given that field.
    ''' The picker's year comes from the system clock, not from edAnnoDis.
    ''' </summary>
    Public Overridable Sub cmdSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click

        Dim Param As New CLE__CLDP
        Dim frm As FRMORSENU = Nothing

        Try
            oMenu.ResetTblInstId("TTOLTOMO", False, oCleDica.lIITTOltomo)
            oCleDica.strSenuTipork = "R"
            oCleDica.nSenuAnno = Year(Now)
            oCleDica.strSenuSerie = " "
            oCleDica.lSenuInstid = oCleDica.lIITTOltomo
            oCleDica.VisDatiContabili = ckDatiContabili.Checked
            Param.nCodStab = oCleDica.dtoGestStab.nCodStab

            ' Init runs before InitEntity, which hands the picker the same oCleDica. Pressing OK
            ' in the picker runs cmdOK_Click as if the user had pressed OK on this form.
            frm = NTSNewFormModal("FRMORSENU")
            frm.Init(oMenu, Param, DittaCorrente, Nothing)
            frm.InitEntity(oCleDica)

            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                cmdOK_Click(Me, Nothing)
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            ' The picker is disposed whether the dialog succeeds or throws.
            If frm IsNot Nothing Then frm.Dispose()
            frm = Nothing
        End Try

    End Sub

End Class
