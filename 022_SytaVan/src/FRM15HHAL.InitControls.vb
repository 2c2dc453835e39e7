' Sets up this form's controls through two overridable routines that a derived form can replace or
' extend. InitControls gives each toolbar button an icon from the application's child-image
' folder, then configures the text boxes: a country-code lookup, two validity dates and 68 rate
' boxes. It then marks the country code and both dates as required and ends by running the
' "InitControls" script hook. CaricaCombo is the matching overridable routine for filling combo
' boxes. Both routines route errors to CLN__STD.GestErr.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Being Overridable, a derived form can put its own combo-loading here. The base body loads
    ''' nothing.
    ''' </summary>
    Overridable Public Sub CaricaCombo()
        Try
             ' Exit Try jumps straight past the Catch, so this body ends without doing anything
             ' and never reaches GestErr.
             Exit Try
        Catch ex As Exception
            ' Gets the exception, this form and an empty extra text. This is the same reporting
            ' call used at the end of InitControls.
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' Overridable, so a derived form can override it and call MyBase.InitControls to keep this
    ''' setup. Any error in the outer block skips every step after the failing one, including the
    ''' final script hook.
    ''' </summary>
    Public Overridable Sub InitControls()
        Try
            ' The inner Try has an empty Catch, so a failure while setting icons is silently
            ' ignored. Execution still continues to the tooltips and the text-box setup.
            Try
                ' Each path is the ChildImageDir value followed by a backslash and a fixed PNG
                ' name. For example, a folder value of "C:\img" gives "C:\img\new.png". No check
                ' here that the file exists.
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbPrimo.GlyphPath = oApp.ChildImageDir & "\movefirst.png"
                tlbPrecedente.GlyphPath = oApp.ChildImageDir & "\moveprevious.png"
                tlbSuccessivo.GlyphPath = oApp.ChildImageDir & "\movenext.png"
                tlbUltimo.GlyphPath = oApp.ChildImageDir & "\movelast.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"

            Catch ex As Exception
            End Try

            ' Runs after the icon block even when that block failed, because its exceptions never
            ' reach the outer Catch.
            tlbMain.NTSSetToolTip()

            ' Inizializzazione dei textbox
            edtb_codstat.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128738065632062000, "Cod. stato estero"), 264, True)

            ' The two date boxes pass the same translation key to oApp.Tr and differ only in their
            ' default text.
            edTb_iniz.NTSSetParam(oMenu, oApp.Tr(Me, 128230023476480059, "Data inizio validità"), True)
            edTb_fine.NTSSetParam(oMenu, oApp.Tr(Me, 128230023476480059, "Data fine validità"), True)
            ' "#,##0.0000" uses a group separator and always shows four decimals. For example, 22
            ' displays as 22.0000 and 1234.5 as 1,234.5000, with separators depending on the
            ' current culture. Every rate box in this block gets the same caption key, format, 12,
            ' 0 and 999999999999 arguments.
            edTb_alvt.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt1.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt2.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt3.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt4.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt5.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt6.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt7.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt8.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt9.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt10.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt11.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt12.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt13.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt14.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt15.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvt16.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            ' Second group of 17 rate boxes: the base name plus suffixes 1 to 16, like the first
            ' group. Each line repeats the arguments, so changing a limit for the whole group
            ' means editing all 17 lines.
            edTb_alvs.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs1.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs2.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs3.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs4.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs5.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs6.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs7.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs8.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs9.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs10.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs11.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs12.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs13.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs14.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs15.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alvs16.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            ' Third group of 17 rate boxes, configured exactly like the other groups.
            edTb_alet.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet1.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet2.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet3.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet4.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet5.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet6.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet7.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet8.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet9.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet10.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet11.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet12.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet13.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet14.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet15.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alet16.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            ' Fourth and last group of 17 rate boxes. With the three groups above, this makes 68
            ' calls with identical arguments.
            edTb_alpi.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi1.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi2.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi3.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi4.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi5.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi6.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi7.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi8.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi9.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi10.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi11.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi12.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi13.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi14.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi15.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)
            edTb_alpi16.NTSSetParam(oMenu, oApp.Tr(Me, 128371005399436000, "Aliquota"), "#,##0.0000", 12, 0, 999999999999)


            ' Se si vuole la descrizione senza gestire lo zoom
            edTb_desstat.NTSForzaVisZoom = False

            ' Only the country code and the two dates are marked required. None of the 68 rate
            ' boxes is marked here. These calls come after each box has been parameterised above.
            edtb_codstat.NTSSetRichiesto()
            edTb_iniz.NTSSetRichiesto()
            edTb_fine.NTSSetRichiesto()

            ' Lancio gli script per l'inizializzazione dei valori nei controlli
            MyBase.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' Any exception that escapes the steps above ends up here. This includes failures in
            ' NTSSetParam, NTSSetRichiesto or the script call, but not icon errors, which the
            ' inner block swallows. The exception is passed with this form to GestErr, and the
            ' method then returns.
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


End Class
