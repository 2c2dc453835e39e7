''' <summary>The document entity with the option of charging the containers' deposit as an expense ("Cauzioni").</summary>
Public Class CLFVEBOLL
    Inherits CLEVEBOLL

    Public PDB_CauzioneSuSpese As Boolean

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        PDB_CauzioneSuSpese = ocldBase.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_CauzioneSuSpese", "0", " ", "0")
        Return True
    End Function
End Class
