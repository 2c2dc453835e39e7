Partial Public Class FRORETOTA
    ''' <summary>
    ''' Shows the document's container slots on the Vuoti page: code, description, previous, delivered and
    ''' returned quantities, the balance (previous + delivered - returned), and their values at the slot's price.
    ''' </summary>
    Public Sub PDB_VisualizzaCastellettoVuoti()
        Dim r As DataRow = oClfGsre.dttEtc.Rows(0)
        For i As Integer = 1 To 60
            Dim dPrz As Decimal = NTSCDec(r("tm_hhprzvuoto" & i))
            Dim q() As Decimal = {NTSCDec(r("tm_hhprecvuoto" & i)), NTSCDec(r("tm_hhconsvuoto" & i)), NTSCDec(r("tm_hhresovuoto" & i)), 0}
            q(3) = q(0) + q(1) - q(2)
            Dim testi() As String = {NTSCStr(r("tm_hhvuoto" & i)), NTSCStr(r("tm_hhdesvuoto" & i)), q(0).ToString("0"), q(1).ToString("0"), q(2).ToString("0"), q(3).ToString("0"),
                                     (q(0) * dPrz).ToString(oApp.FormatImporti), (q(1) * dPrz).ToString(oApp.FormatImporti), (q(2) * dPrz).ToString(oApp.FormatImporti), (q(3) * dPrz).ToString(oApp.FormatImporti)}
            For k As Integer = 0 To NTSHHCVUO.ColonneSlot.Length - 1
                cePageVuoti.Controllo(NTSHHCVUO.ColonneSlot(k) & i).Text = testi(k)
            Next
        Next
    End Sub
End Class
