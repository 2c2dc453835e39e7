' Adds to the form a choice between all load lists and a single list picked by number and year.
' The option handlers reset and enable or disable the two editors, and ckTutto can force the
' all-lists option. On OK, the single list is passed to OrdiniDaDistintaDiCarico before the base
' OK logic runs. That method fills oCleGnnp's selection fields and hands the list to CLFORGNNP.
' Plain F5 opens a lookup on the number editor that writes back both year and number.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLU__STR
Imports SytaVan.CLU_FUNZIONISTRINGHE
Imports SytaVan.CLE__CLDP.NTSCOLUMN_DATAPICKER
Imports SytaVan.CLDP__INTERFACE

Partial Public Class FROORSEIC

    ''' <summary>
    ''' Inizializza gli oggetti grafici
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InitControls()
        MyBase.InitControls()
        opTutteDistinteCarico.NTSSetParam(oMenu, oApp.Tr(Me, 137524620915884031, "Tutte distinte"), "S")
        opUnaDistintaCarico.NTSSetParam(oMenu, oApp.Tr(Me, 137518225660027579, "Una distinta"), "S")

        edAnnoDistintaCarico.NTSSetParam(oMenu, oApp.Tr(Me, 137518226250043706, "Anno"), "0")
        edDistintaCarico.NTSSetParam(oMenu, oApp.Tr(Me, 137518226250043705, "Distinta"), "0")

        ' Uses the same zoom key that Zoom opens for this editor.
        edDistintaCarico.NTSSetParamZoom("ZOOMTABHHDC")

    End Sub

    Public Overrides Sub ckTutto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base handler runs first, so the enablement set below wins.
        MyBase.ckTutto_CheckedChanged(sender, e)
        Try
            ' Checking the all-lists option here fires its CheckedChanged handler when it changes,
            ' which clears and disables the editors.
            If ckTutto.NTSCheckedValue = "S" Then
                fr15Gradi.Enabled = False
                opTutteDistinteCarico.Checked = True
                opTutteDistinteCarico.Enabled = False
            Else
                fr15Gradi.Enabled = True
                ' Unlocks the option but leaves the current choice as it is.
                opTutteDistinteCarico.Enabled = True

            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub opTutteDistinteCarico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opTutteDistinteCarico.CheckedChanged
        Try
            ' Both branches reset number and year to "0", so switching options never keeps an
            ' earlier list.
            If opTutteDistinteCarico.Checked Then
                edDistintaCarico.Text = "0"
                edAnnoDistintaCarico.Text = "0"
                edDistintaCarico.Enabled = False
                edAnnoDistintaCarico.Enabled = False
                lbDistintaCarico.Enabled = False
                lbAnnoDistintaCarico.Enabled = False
            Else
                GctlSetVisEnab(Me.edDistintaCarico, False)
                GctlSetVisEnab(Me.edAnnoDistintaCarico, False)
                GctlSetVisEnab(Me.lbDistintaCarico, False)
                GctlSetVisEnab(Me.lbAnnoDistintaCarico, False)

                edAnnoDistintaCarico.Text = "0"
                edDistintaCarico.Text = "0"
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overrides Sub cmdOk_Click(sender As Object, e As EventArgs)

        ' The list step runs only for opImp0 with a single list and a number above zero. For
        ' example, number 0 skips it. The base OK handler runs in every case, because errors
        ' inside the step are caught there.
        If opImp0.Checked Then
            If opUnaDistintaCarico.Checked Then
                If edDistintaCarico.TextInt > 0 Then
                    OrdiniDaDistintaDiCarico(edDistintaCarico.TextInt, edAnnoDistintaCarico.TextInt)
                End If
            End If
        End If

        MyBase.cmdOk_Click(sender, e)
    End Sub


    Public Overridable Sub OrdiniDaDistintaDiCarico(ByVal DistintaDiCarico As Integer, ByVal AnnoDistintaCarico As Integer)
        Try
            ' Imposta la riga corrente in base agli eventuali selettori impostati
            oMenu.ResetTblInstId("TTOLTOMO", False, oCleGnnp.lIITTOltomo)

            ' Imposto Varibili
            oCleGnnp.strSenuTipork = oCleGnnp.DecodificaTipo(opImp0.Checked, opImp1.Checked, opImp2.Checked, opImp3.Checked)
            ' Year and series are fixed to 0 and a blank. The instance id is copied from
            ' lIITTOltomo after ResetTblInstId has run.
            oCleGnnp.nSenuAnno = 0
            oCleGnnp.strSenuSerie = " "
            oCleGnnp.lSenuInstid = oCleGnnp.lIITTOltomo

            ' If oCleGnnp is not a CLFORGNNP, the cast throws and GestErr reports it.
            DirectCast(oCleGnnp, CLFORGNNP).OrdiniDaDistintaDiCarico(DistintaDiCarico, AnnoDistintaCarico)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub


    Public Overridable Sub Zoom()
        Dim ctlFocused As Control
        Dim oZoom As New CLE__CLDP

        Try

            ctlFocused = NTSFindControlFocused(Me)
            ' With no focused control there is nothing to zoom or refocus.
            If ctlFocused Is Nothing Then Return

            If Me.edDistintaCarico.Focused = True Then

                SetFastZoom(Me.edDistintaCarico.Text, oZoom)

                ' The lookup starts from the year typed in. The year it returns is written back
                ' together with the number.
                oZoom.nAnno = NTSCInt(Me.edAnnoDistintaCarico.Text)

                NTSZOOM.strIn = "0"
                NTSZOOM.ZoomStrIn("ZOOMTABHHDC", DittaCorrente, oZoom)

                ' An empty strOut means nothing was picked, so both editors stay unchanged.
                If oZoom.strOut <> "" Then
                    Me.edAnnoDistintaCarico.NTSTextDB = oZoom.nAnno.ToString()
                    Me.edDistintaCarico.NTSTextDB = oZoom.strOut
                End If
            Else
                NTSCallStandardZoom()
            End If
            ' Returns focus to the control that had it before the lookup.
            ctlFocused.Focus()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub FROORSEIC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Reacts only to F5 with no Ctrl, Alt or Shift. Handled stops the key from being processed
        ' further.
        If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
            Zoom()
            e.Handled = True
        End If
    End Sub
End Class
