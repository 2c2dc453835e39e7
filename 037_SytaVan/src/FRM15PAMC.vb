' Edits the TABHHPAMC parameter record through oClePAMC, simulates wine-making yields and prints
' the record. Bindcontrols maps each editor, label and check box to a TABHHPAMC column and assigns
' lookup zooms before it hands the controls to dcPAMC binding. Salva asks the user, then saves,
' discards or cancels pending changes, and SetStato switches the form between states by locking or
' enabling edPmc_codart. Stampa calls Salva first and runs the BSVIPAMC.RPT report only when it
' succeeds. tlbSimulazione_ItemClick reads a grape quantity, subtracts each by-product set up on
' the form in turn and shows the resulting yields in a message box.
Imports System.Text


Partial Public Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Entity the form delegates to: RecordIsChanged, TestPreSalva and Salva drive saving, and
    ''' PDB_CalcolaPercSuUva picks the percentage base in the simulation, so it must be set before
    ''' either path runs.
    ''' </summary>
    Public oClePAMC As CLE15PAMC

    ''' <summary>
    ''' Holds the last value passed to SetStato; it becomes 1 after a successful save, which is also
    ''' when edPmc_codart is locked.
    ''' </summary>
    Public nEditMode As Integer

    ''' <summary>
    ''' Bindcontrols binds these controls to TABHHPAMC columns; the three tipobf editors get the
    ''' ZOOMTABTPBF zoom, and edPmc_pigiatocod gets ZOOMARTICO like the other code boxes and is the
    ''' second code the simulation requires.
    ''' </summary>
    Public WithEvents edPmc_tipobfpigiatura As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_tipobfpigiatura As SytaVan.NTSLabel
    Public WithEvents edPmc_pigiatocausalecar As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_pigiatocausalecar As SytaVan.NTSLabel
    Public WithEvents edPmc_pigiatocausale As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_pigiatocausale As SytaVan.NTSLabel
    Public WithEvents lbXx_pigiatocod As SytaVan.NTSLabel
    Public WithEvents edPmc_pigiatocod As SytaVan.NTSTextBoxStr
    Public WithEvents lbXx_tipobfsvinatura As SytaVan.NTSLabel
    Public WithEvents edPmc_tipobfsvinatura As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_tipobfsfecciatura As SytaVan.NTSLabel
    Public WithEvents edPmc_tipobfsfecciatura As SytaVan.NTSTextBoxNum


    ''' <summary>
    ''' Each stage of the chain runs only when both of its codes are filled in. The first stage that
    ''' has a code missing appends a "simulazione interrotta" line, and nothing after it is
    ''' computed. A missing second lees or wine code simply ends the output, with no such line.
    ''' </summary>
    Public Overridable Sub tlbSimulazione_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSimulazione.ItemClick
        Dim szSim As StringBuilder = New StringBuilder(1000)
        Dim szNumQuantita As String
        Dim dbQuantita As Decimal
        Dim dbQuantitaLavorazione As Decimal
        Dim dbQuantitaRaspi As Decimal
        Dim dbQuantitaVinacce As Decimal
        Dim dbQuantitaFeccia1 As Decimal
        Dim dbQuantitaFeccia2 As Decimal

        Try
            szNumQuantita = "0"
            ' The box starts at "0"; blank or non-numeric input leaves the handler with no
            ' message.
            szNumQuantita = oApp.InputBoxNew(oApp.Tr(Me, 128279317691277000, "Inserire la quantità di uva per eseguire la simulazione."), "0", "N", False)
            If szNumQuantita.Trim = "" OrElse Not IsNumeric(szNumQuantita) Then
                Exit Sub
            End If

            dbQuantita = 0
            dbQuantitaLavorazione = 0
            dbQuantitaRaspi = 0
            dbQuantitaVinacce = 0
            dbQuantitaFeccia1 = 0
            dbQuantitaFeccia2 = 0
            ' Zero also exits silently. A negative quantity is not rejected and goes through the
            ' same arithmetic.
            If Not Decimal.TryParse(szNumQuantita, dbQuantita) OrElse dbQuantita = 0 Then
                Exit Sub
            End If
            ' dbQuantitaLavorazione is the running balance. It starts at the full grape weight,
            ' each by-product is subtracted from it, and after a mass-volume division it is
            ' expressed in litres.
            dbQuantitaLavorazione = dbQuantita

            ' PDB_CalcolaPercSuUva chooses the base for every percentage below. When True the base
            ' is the original dbQuantita; when False it is the current balance. For example, with
            ' 1000 kg and 5% stalks, 10% pomace: True gives 100 kg of pomace, and False gives 10%
            ' of 950 = 95 kg.
            If oClePAMC.PDB_CalcolaPercSuUva Then
                szSim.AppendLine("Le percentuali di raspi, fecce e vinacce sono riferite all'uva.")
            Else
                szSim.AppendLine("Le percentuali di raspi, fecce e vinacce sono calcolate sul quantitativo a scalare.")
            End If

            ' Trim > "" is true for any non-blank text, so this only checks that a code is
            ' present.
            If edPmc_codart.Text.Trim > "" Then
                ' Index 1 is the tab, so each line reads label, tab, code padded to 20, tab, unit,
                ' and quantity formatted with thousands separators and right-aligned in 15
                ' characters.
                szSim.AppendLine(String.Format("UVA....:{1} {0} {1} {2} {3}", edPmc_codart.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantita.ToString("#,##0.00").PadLeft(15)))
                If edPmc_pigiatocod.Text.Trim > "" Then
                    ' The crushed line repeats dbQuantita, because crushing removes nothing in
                    ' this calculation.
                    szSim.AppendLine(String.Format("PIGIATO:{1} {0} {1} {2} {3}", edPmc_pigiatocod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantita.ToString("#,##0.00").PadLeft(15)))
                    If edPmc_graspicod.Text.Trim > "" AndAlso edPmc_mostokgcod.Text.Trim > "" Then
                        If oClePAMC.PDB_CalcolaPercSuUva Then
                            ' Both branches give the same value here, because the balance still
                            ' equals dbQuantita: 1000 × 5 / 100 = 50.00. Rounding keeps 2 decimals
                            ' and sends midpoints away from zero, so 12.345 becomes 12.35.
                            dbQuantitaRaspi = Math.Round(dbQuantita * CLN__STD.NTSCDec(edPmc_graspiperc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                        Else
                            dbQuantitaRaspi = Math.Round(dbQuantitaLavorazione * CLN__STD.NTSCDec(edPmc_graspiperc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                        End If
                        ' For the example, the must line shows 1000 − 50 = 950.00 KG.
                        dbQuantitaLavorazione = dbQuantitaLavorazione - dbQuantitaRaspi
                        szSim.AppendLine(String.Format("RASPI..:{1} {0} {1} {2} {3}", edPmc_graspicod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaRaspi.ToString("#,##0.00").PadLeft(15)))
                        szSim.AppendLine(String.Format("MOSTO..:{1} {0} {1} {2} {3}", edPmc_mostokgcod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                        If edPmc_vinacciacod.Text.Trim > "" AndAlso edPmc_mostocod.Text.Trim > "" Then
                            If oClePAMC.PDB_CalcolaPercSuUva Then
                                dbQuantitaVinacce = Math.Round(dbQuantita * CLN__STD.NTSCDec(edPmc_vinacciaperc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                            Else
                                ' On the balance: 950 × 10 / 100 = 95, which leaves 855. On the
                                ' grape base (line above) the result is 100, which leaves 850.
                                dbQuantitaVinacce = Math.Round(dbQuantitaLavorazione * CLN__STD.NTSCDec(edPmc_vinacciaperc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                            End If
                            dbQuantitaLavorazione = dbQuantitaLavorazione - dbQuantitaVinacce
                            szSim.AppendLine(String.Format("VINAC..:{1} {0} {1} {2} {3}", edPmc_vinacciacod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaVinacce.ToString("#,##0.00").PadLeft(15)))
                            ' Any value other than 1 converts the balance from kg to litres: 850 /
                            ' 1.1 = 772.7272… → 772.73 LT. A value of 1 keeps the KG unit. A field
                            ' that converts to zero makes the Decimal division throw
                            ' DivideByZeroException, which the Catch hands to GestErr, so no
                            ' simulation text is shown.
                            If CLN__STD.NTSCDec(edPmc_massavolmpf.Text) <> 1 Then
                                dbQuantitaLavorazione = Math.Round(dbQuantitaLavorazione / CLN__STD.NTSCDec(edPmc_massavolmpf.Text), 2, MidpointRounding.AwayFromZero)
                                ' The mass-volume factor is printed exactly as typed in the box.
                                szSim.AppendLine(String.Format("{1} Massa vol.: {0}", edPmc_massavolmpf.Text, ControlChars.Tab))
                                szSim.AppendLine(String.Format("M.P.F..:{1} {0} {1} {2} {3}", edPmc_mostocod.Text.PadRight(20, " "c), ControlChars.Tab, "LT", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                            Else
                                szSim.AppendLine(String.Format("M.P.F..:{1} {0} {1} {2} {3}", edPmc_mostocod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                            End If
                            If edPmc_feccia1cod.Text.Trim > "" AndAlso edPmc_vinofercod.Text.Trim > "" Then
                                If oClePAMC.PDB_CalcolaPercSuUva Then
                                    dbQuantitaFeccia1 = Math.Round(dbQuantita * CLN__STD.NTSCDec(edPmc_feccia1perc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                                Else
                                    ' In this mode the base is the balance left after the MPF
                                    ' conversion above. For example, 772.73 × 2 / 100 = 15.4546 →
                                    ' 15.45.
                                    dbQuantitaFeccia1 = Math.Round(dbQuantitaLavorazione * CLN__STD.NTSCDec(edPmc_feccia1perc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                                End If
                                dbQuantitaLavorazione = dbQuantitaLavorazione - dbQuantitaFeccia1
                                szSim.AppendLine(String.Format("FECCIA.:{1} {0} {1} {2} {3}", edPmc_feccia1cod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaFeccia1.ToString("#,##0.00").PadLeft(15)))
                                ' The same conversion is applied with edPmc_massavol before the
                                ' new-wine line is printed.
                                If CLN__STD.NTSCDec(edPmc_massavol.Text) <> 1 Then
                                    dbQuantitaLavorazione = Math.Round(dbQuantitaLavorazione / CLN__STD.NTSCDec(edPmc_massavol.Text), 2, MidpointRounding.AwayFromZero)
                                    szSim.AppendLine(String.Format("{1} Massa vol.: {0}", edPmc_massavol.Text, ControlChars.Tab))
                                    szSim.AppendLine(String.Format("V.NUOVO:{1} {0} {1} {2} {3}", edPmc_vinofercod.Text.PadRight(20, " "c), ControlChars.Tab, "LT", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                                Else
                                    szSim.AppendLine(String.Format("V.NUOVO:{1} {0} {1} {2} {3}", edPmc_vinofercod.Text.PadRight(20, " "c), ControlChars.Tab, "LT", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                                End If
                                ' What remains after the second lees is printed as wine.
                                If edPmc_feccia2cod.Text.Trim > "" AndAlso edPmc_vinocod.Text.Trim > "" Then
                                    If oClePAMC.PDB_CalcolaPercSuUva Then
                                        ' The grape-based mode again takes the percentage of the
                                        ' original grape weight, not of the litres left.
                                        dbQuantitaFeccia2 = Math.Round(dbQuantita * CLN__STD.NTSCDec(edPmc_feccia2perc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                                    Else
                                        dbQuantitaFeccia2 = Math.Round(dbQuantitaLavorazione * CLN__STD.NTSCDec(edPmc_feccia2perc.Text) / 100, 2, MidpointRounding.AwayFromZero)
                                    End If
                                    ' The balance left here is the wine quantity printed on the
                                    ' next line.
                                    dbQuantitaLavorazione = dbQuantitaLavorazione - dbQuantitaFeccia2
                                    szSim.AppendLine(String.Format("FECCIA.:{1} {0} {1} {2} {3}", edPmc_feccia2cod.Text.PadRight(20, " "c), ControlChars.Tab, "KG", dbQuantitaFeccia2.ToString("#,##0.00").PadLeft(15)))
                                    szSim.AppendLine(String.Format("VINO...:{1} {0} {1} {2} {3}", edPmc_vinocod.Text.PadRight(20, " "c), ControlChars.Tab, "LT", dbQuantitaLavorazione.ToString("#,##0.00").PadLeft(15)))
                                End If
                            Else
                                ' Interruption messages are appended after the lines already
                                ' built, so the dialog shows the partial chain followed by the
                                ' reason it stopped.
                                szSim.AppendLine("Manca il codice feccia/vino nuovo in fermentazione: simulazione interrotta.")
                            End If
                        Else
                            szSim.AppendLine("Manca il codice vinaccia/MPF: simulazione interrotta.")
                        End If
                    Else
                        szSim.AppendLine("Manca il codice raspi/mosto: simulazione interrotta.")
                    End If
                Else
                    szSim.AppendLine("Manca il codice pigiato: simulazione interrotta.")
                End If
            Else
                szSim.AppendLine("Manca il codice uva: simulazione interrotta.")
            End If

            ' The whole text is shown in a single dialog at the end; if an exception occurs, only
            ' GestErr reports it.
            oApp.MsgBoxInfo(szSim.ToString)

        Catch ex As Exception
            SytaVan.CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub


#Region " == BindControls == "
    ''' <summary>
    ''' Gives every control its TABHHPAMC column and lookup zoom, then attaches the controls to
    ''' dcPAMC.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            ' Existing bindings on the form are cleared before the field names are reassigned.
            NTSFormClearDataBinding(Me)
            edPmc_codart.NTSDbField = "TABHHPAMC.pmc_codart"
            edPmc_tipobf.NTSDbField = "TABHHPAMC.pmc_tipobf"
            edPmc_tipobfpigiatura.NTSDbField = "TABHHPAMC.pmc_tipobfpigiatura"
            edPmc_tipobfsfecciatura.NTSDbField = "TABHHPAMC.pmc_tipobfsfecciatura"
            edPmc_tipobfsvinatura.NTSDbField = "TABHHPAMC.pmc_tipobfsvinatura"
            edPmc_acquisto.NTSDbField = "TABHHPAMC.pmc_acquisto"
            edPmc_pigiatura.NTSDbField = "TABHHPAMC.pmc_pigiatura"
            edPmc_graspigiorni.NTSDbField = "TABHHPAMC.pmc_graspigiorni"
            edPmc_graspiperc.NTSDbField = "TABHHPAMC.pmc_graspiperc"
            edPmc_pigiatocod.NTSDbField = "TABHHPAMC.pmc_pigiatocod"
            edPmc_mostokgcod.NTSDbField = "TABHHPAMC.pmc_mostokgcod"
            edPmc_graspicod.NTSDbField = "TABHHPAMC.pmc_graspicod"
            edPmc_vinacciacod.NTSDbField = "TABHHPAMC.pmc_vinacciacod"
            edPmc_feccia1cod.NTSDbField = "TABHHPAMC.pmc_feccia1cod"
            edPmc_feccia2cod.NTSDbField = "TABHHPAMC.pmc_feccia2cod"
            edPmc_mostocod.NTSDbField = "TABHHPAMC.pmc_mostocod"
            edPmc_vinocod.NTSDbField = "TABHHPAMC.pmc_vinocod"
            edPmc_vinofercod.NTSDbField = "TABHHPAMC.pmc_vinofercod"
            edPmc_pigiatocausale.NTSDbField = "TABHHPAMC.pmc_pigiatocausale"
            edPmc_pigiatocausalecar.NTSDbField = "TABHHPAMC.pmc_pigiatocausalecar"
            edPmc_mostokgcausale.NTSDbField = "TABHHPAMC.pmc_mostokgcausale"
            edPmc_mostokgcausalecar.NTSDbField = "TABHHPAMC.pmc_mostokgcausalecar"
            edPmc_graspicausale.NTSDbField = "TABHHPAMC.pmc_graspicausale"
            edPmc_vinacciacausale.NTSDbField = "TABHHPAMC.pmc_vinacciacausale"
            edPmc_feccia1causale.NTSDbField = "TABHHPAMC.pmc_feccia1causale"
            edPmc_feccia2causale.NTSDbField = "TABHHPAMC.pmc_feccia2causale"
            edPmc_mostocausale.NTSDbField = "TABHHPAMC.pmc_mostocausale"
            edPmc_mostocausalecar.NTSDbField = "TABHHPAMC.pmc_mostocausalecar"
            edPmc_vinocausale.NTSDbField = "TABHHPAMC.pmc_vinocausale"
            edPmc_vinofercausale.NTSDbField = "TABHHPAMC.pmc_vinofercausale"
            edPmc_vinofercausalecar.NTSDbField = "TABHHPAMC.pmc_vinofercausalecar"
            edPmc_graspiperc.NTSDbField = "TABHHPAMC.pmc_graspiperc"
            edPmc_vinacciaperc.NTSDbField = "TABHHPAMC.pmc_vinacciaperc"
            edPmc_feccia1perc.NTSDbField = "TABHHPAMC.pmc_feccia1perc"
            edPmc_feccia2perc.NTSDbField = "TABHHPAMC.pmc_feccia2perc"
            edPmc_graspigiorni.NTSDbField = "TABHHPAMC.pmc_graspigiorni"
            edPmc_vinacciagiorni.NTSDbField = "TABHHPAMC.pmc_vinacciagiorni"
            edPmc_feccia1giorni.NTSDbField = "TABHHPAMC.pmc_feccia1giorni"
            edPmc_feccia2giorni.NTSDbField = "TABHHPAMC.pmc_feccia2giorni"
            edPmc_mostogiorni.NTSDbField = "TABHHPAMC.pmc_mostogiorni"
            edPmc_vinogiorni.NTSDbField = "TABHHPAMC.pmc_vinogiorni"
            edPmc_vinofergiorni.NTSDbField = "TABHHPAMC.pmc_vinofergiorni"
            edPmc_massavol.NTSDbField = "TABHHPAMC.pmc_massavol"
            edPmc_massavolmpf.NTSDbField = "TABHHPAMC.pmc_massavolmpf"
            ' The labels are bound to the xx_ columns of the same table.
            lbXx_codart.NTSDbField = "TABHHPAMC.xx_codart"
            lbXx_tipobf.NTSDbField = "TABHHPAMC.xx_tipobf"
            lbXx_tipobfpigiatura.NTSDbField = "TABHHPAMC.xx_tipobfpigiatura"
            lbXx_tipobfsfecciatura.NTSDbField = "TABHHPAMC.xx_tipobfsfecciatura"
            lbXx_tipobfsvinatura.NTSDbField = "TABHHPAMC.xx_tipobfsvinatura"
            lbXx_acquisto.NTSDbField = "TABHHPAMC.xx_acquisto"
            lbXx_pigiatura.NTSDbField = "TABHHPAMC.xx_pigiatura"
            lbXx_mostokgcod.NTSDbField = "TABHHPAMC.xx_mostokgcod"
            lbXx_pigiatocod.NTSDbField = "TABHHPAMC.xx_pigiatocod"
            lbXx_graspicod.NTSDbField = "TABHHPAMC.xx_graspicod"
            lbXx_vinacciacod.NTSDbField = "TABHHPAMC.xx_vinacciacod"
            lbXx_feccia1cod.NTSDbField = "TABHHPAMC.xx_feccia1cod"
            lbXx_feccia2cod.NTSDbField = "TABHHPAMC.xx_feccia2cod"
            lbXx_mostocod.NTSDbField = "TABHHPAMC.xx_mostocod"
            lbXx_vinocod.NTSDbField = "TABHHPAMC.xx_vinocod"
            lbXx_vinofercod.NTSDbField = "TABHHPAMC.xx_vinofercod"
            lbXx_mostokgcausale.NTSDbField = "TABHHPAMC.xx_mostokgcausale"
            lbXx_mostokgcausalecar.NTSDbField = "TABHHPAMC.xx_mostokgcausalecar"
            lbXx_graspicausale.NTSDbField = "TABHHPAMC.xx_graspicausale"
            lbXx_vinacciacausale.NTSDbField = "TABHHPAMC.xx_vinacciacausale"
            lbXx_feccia1causale.NTSDbField = "TABHHPAMC.xx_feccia1causale"
            lbXx_feccia2causale.NTSDbField = "TABHHPAMC.xx_feccia2causale"
            lbXx_mostocausale.NTSDbField = "TABHHPAMC.xx_mostocausale"
            lbXx_mostocausalecar.NTSDbField = "TABHHPAMC.xx_mostocausalecar"
            lbXx_vinocausale.NTSDbField = "TABHHPAMC.xx_vinocausale"
            lbXx_vinofercausale.NTSDbField = "TABHHPAMC.xx_vinofercausale"
            lbXx_vinofercausalecar.NTSDbField = "TABHHPAMC.xx_vinofercausalecar"
            lbXx_pigiatocausale.NTSDbField = "TABHHPAMC.xx_pigiatocausale"
            lbXx_pigiatocausalecar.NTSDbField = "TABHHPAMC.xx_pigiatocausalecar"
            ' Check boxes are bound through their NTSText child rather than directly.
            ckPmc_aggmassavol.NTSText.NTSDbField = "TABHHPAMC.pmc_aggmassavol"
            ckPmc_aggmassavolmpf.NTSText.NTSDbField = "TABHHPAMC.pmc_aggmassavolmpf"
            ckPmc_aggvasca.NTSText.NTSDbField = "TABHHPAMC.pmc_aggvasca"
            ckPmc_aggvascampf.NTSText.NTSDbField = "TABHHPAMC.pmc_aggvascampf"
            ' The code boxes get the zoom (F5) of the table the entity checks them in.
            For Each ed As NTSTextBox In {edPmc_codart, edPmc_pigiatocod, edPmc_mostokgcod, edPmc_graspicod, edPmc_vinacciacod, edPmc_feccia1cod, edPmc_feccia2cod, edPmc_mostocod, edPmc_vinocod, edPmc_vinofercod}
                ed.NTSSetParamZoom("ZOOMARTICO")
            Next
            ' Besides the causale boxes, edPmc_acquisto and edPmc_pigiatura also receive the
            ' ZOOMTABCAUM zoom.
            For Each ed As NTSTextBox In {edPmc_acquisto, edPmc_pigiatura, edPmc_pigiatocausale, edPmc_pigiatocausalecar, edPmc_mostokgcausale, edPmc_mostokgcausalecar, edPmc_graspicausale, edPmc_vinacciacausale,
                                          edPmc_feccia1causale, edPmc_feccia2causale, edPmc_mostocausale, edPmc_mostocausalecar, edPmc_vinocausale, edPmc_vinofercausale, edPmc_vinofercausalecar}
                ed.NTSSetParamZoom("ZOOMTABCAUM")
            Next
            For Each ed As NTSTextBox In {edPmc_tipobf, edPmc_tipobfpigiatura, edPmc_tipobfsfecciatura, edPmc_tipobfsvinatura}
                ed.NTSSetParamZoom("ZOOMTABTPBF")
            Next
            ' Binding is added last, after every NTSDbField and zoom has been set on the controls.
            NTSFormAddDataBinding(dcPAMC, Me)
        Catch ex As Exception
            SytaVan.CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

#Region " == Salva == "
    ''' <summary>
    ''' Returns True when the caller may go on: nothing changed, the record was saved, or the
    ''' changes were discarded. It returns False on Cancel, on a failed check, on a failed save or
    ''' on an exception. Stampa relies on this result.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ' Runs before RecordIsChanged is read, so the change test sees the state after the
            ' current control has been validated.
            ValidaLastControl()
            If oClePAMC.RecordIsChanged Then
                ' Either check failing aborts before the user is asked anything.
                If Not GctlControllaOutNotEqual() Then Return False
                If Not oClePAMC.TestPreSalva() Then Return False
                Select Case oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 128167832379378693, "Salvo il parametro movimenti di cantina?"))
                    Case System.Windows.Forms.DialogResult.Cancel
                        Return False
                    Case System.Windows.Forms.DialogResult.Yes
                        If Not oClePAMC.Salva(False) Then Return False
                        ' The form moves to state 1 only after oClePAMC.Salva reports success.
                        SetStato(1)
                    Case System.Windows.Forms.DialogResult.No
                        ' Choosing No restores the record through tlbRipristina with Nothing
                        ' arguments and still returns True.
                        tlbRipristina_ItemClick(Nothing, Nothing)
                End Select
            End If
            Return True
        Catch ex As Exception
            SytaVan.CLN__STD.GestErr(ex, Me, "")
            Return False
        End Try
    End Function
#End Region

#Region " == SetStato == "
    ''' <summary>
    ''' State 1 locks edPmc_codart and moves focus to edPmc_tipobf. Any other value unlocks
    ''' edPmc_codart and focuses it.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nSetStato As Integer)
        Try
            nEditMode = nSetStato

            If nSetStato = 1 Then
                edPmc_codart.Enabled = False
                edPmc_tipobf.Focus()
            Else
                edPmc_codart.Enabled = True
                edPmc_codart.Focus()
            End If

        Catch ex As Exception
            SytaVan.CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Prints the parameter report to the destination in nDestin, after saving through Salva.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oReportFormula As Object
        Dim nNumForm As Integer = 0
        Dim strFormula As String = ""

        Try
            ' If Salva returns False (cancel, failed check, failed save or exception), nothing is
            ' printed.
            If Not Salva() Then Exit Sub

            strFormula = ""

            ' A Nothing result means the report could not be set up, so the method exits silently.
            oReportFormula = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15PAMC", "Reports1", " ", 0, nDestin, "BSVIPAMC.RPT", False, "Parametri movimenti di cantina", False)
            If oReportFormula Is Nothing Then
                Exit Sub
            End If


            ' The result is treated as a two-dimensional array, and each index along its second
            ' dimension is one report job.
            For i As Integer = LBound(DirectCast(oReportFormula, Array), 2) To UBound(DirectCast(oReportFormula, Array), 2)
                ' Row 0 gives the job number used by both calls. Row 2 holds the formula passed to
                ' CrpeResolveFormula together with the empty strFormula, and ReportPEVai then runs
                ' that job.
                nNumForm = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(DirectCast(oReportFormula, Array).GetValue(0, i)), CrpeResolveFormula(Me, CStr(DirectCast(oReportFormula, Array).GetValue(2, i)), strFormula))
                nNumForm = oMenu.ReportPEVai(CLN__STD.NTSCInt(DirectCast(oReportFormula, Array).GetValue(0, i)))
            Next

        Catch ex As Exception
            SytaVan.CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

End Class
