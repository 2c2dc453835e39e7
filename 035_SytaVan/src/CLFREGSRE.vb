''' <summary>
''' The document entity with the container slots of the header extension (dttEtc): the options of the
''' containers' handling, the returns typed per container, the deposit charged on the document and the
''' customer's container mode.
''' </summary>
Public Class CLFREGSRE
    Inherits CLEREGSRE

    Public PDB_AttivaVuoti As Boolean
    Public PDB_TIPIDOCUMENTO As String = "*"
    Public PDB_ControlloVuotiResi As Boolean
    ''' <summary>The quantity returned, by container code, as typed on the Vuoti page.</summary>
    Public VuotiResiMod As New Dictionary(Of String, Integer)

    Public Const PDB_ADDEBITOVUOTI = "Vuoti addebitati"
    Public Const PDB_VUOTIDEPOSITO = "Vuoti in deposito"

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        PDB_AttivaVuoti = ocldBase.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaVuoti", "0", " ", "0")
        PDB_TIPIDOCUMENTO = ocldBase.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_TIPIDOCUMENTO", "*", " ", "*")
        PDB_ControlloVuotiResi = ocldBase.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ControlloVuotiResi", "0", " ", "0")
        Return True
    End Function

    ''' <summary>
    ''' The deposit of the document's containers, delivered less returned at each slot's price: when the
    ''' deposit is charged as an expense (CLFVEBOLL.PDB_CauzioneSuSpese) it is the document's "Bolli" amount.
    ''' </summary>
    Public Function PDB_CalcolaVuoti() As Boolean
        Try
            If Not CType(oCleBoll, CLFVEBOLL).PDB_CauzioneSuSpese Then Return True
            Dim dCauzioni As Decimal = 0
            For i As Integer = 1 To 60
                dCauzioni += (NTSCDec(dttEtc.Rows(0)("tm_hhconsvuoto" & i)) - NTSCDec(dttEtc.Rows(0)("tm_hhresovuoto" & i))) * NTSCDec(dttEtc.Rows(0)("tm_hhprzvuoto" & i))
            Next
            dttEt.Rows(0)("et_bolli") = dCauzioni
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>The container mode of the document's customer: charged when its an_vuoti is "S", else on deposit.</summary>
    Public Function TestClienteVuoti() As String
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT an_vuoti FROM anagra WHERE codditt = @d AND an_conto = @c", "@d", strDittaCorrente, "@c", NTSCInt(dttEt.Rows(0)("et_conto")))
        Return If(dt.Rows.Count = 1 AndAlso NTSCStr(dt.Rows(0)(0)) = "S", PDB_ADDEBITOVUOTI, PDB_VUOTIDEPOSITO)
    End Function
End Class
