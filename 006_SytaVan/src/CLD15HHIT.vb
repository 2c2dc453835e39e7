''' <summary>
''' Data layer of the telematic id table TABHHIT, created by CLE15HHIT as "BD15HHIT": the SIAN credentials of
''' the general data (TABHHDIBE), the id of the row that stands for a product of the SIAN catalogue, and the
''' product codes SIAN gives to an id (tb_codprimario, tb_codsecondario).
''' </summary>
Public Class CLD15HHIT
    Inherits CLD__BASE

    ''' <summary>True when no telematic id (tb_idinterno) stands on two rows of the company.</summary>
    Public Overridable Function ControllaIdTelematici(ByVal strDitta As String) As Boolean
        Return EseguiConParametri("SELECT tb_idinterno FROM tabhhit WHERE codditt = @ditta AND TRIM(tb_idinterno) <> '' GROUP BY tb_idinterno HAVING COUNT(*) > 1",
                                  "@ditta", strDitta).Rows.Count = 0
    End Function

    ''' <summary>The SIAN web service user, password and CUAA of the general data row 1; False when there is no user.</summary>
    Public Overridable Function LeggiCredenziali(ByVal strDitta As String, ByRef dtCred As DataTable) As Boolean
        dtCred = EseguiConParametri("SELECT tb_utentews, tb_passwordws, tb_cuaapersonafisica, tb_cuaapersonagiuridica FROM tabhhdibe WHERE codditt = @ditta AND tb_coddibe = 1",
                                    "@ditta", strDitta)
        Return dtCred.Rows.Count > 0 AndAlso NTSCStr(dtCred.Rows(0)("tb_utentews")).Trim <> ""
    End Function

    ''' <summary>
    ''' The telematic id of the first row (by code) whose description (tb_deshhit, composed as CLE15TELE does:
    ''' the DOP/IGP's description in TABHHDI, or else its code, then vintage and physical state) starts with the
    ''' product's DOP/IGP; with bStato it must also end with the product's physical state (SFUSO, CONF., IMBO.).
    ''' "" when no row matches.
    ''' </summary>
    Public Overridable Function LeggeIdTelematico(ByVal strDitta As String, ByVal Prodotto As SytaVan.VinoWS.ProdottoCatalogo, ByVal bStato As Boolean) As String
        Dim strStato As String = "SFUSO"
        If NTSCStr(Prodotto.CodStatoFisico) = "2" Then strStato = "CONF."
        If NTSCStr(Prodotto.CodStatoFisico) = "3" Then strStato = "IMBO."
        Dim dt As DataTable = EseguiConParametri("SELECT tb_idinterno FROM tabhhit WHERE codditt = @ditta AND TRIM(tb_idinterno) <> ''" &
            " AND tb_deshhit LIKE CONCAT(COALESCE((SELECT tb_deshhdi FROM tabhhdi WHERE codditt = @ditta AND tb_codhhdi = @dop), @dop), '%', @stato) ORDER BY tb_codhhit",
            "@ditta", strDitta, "@dop", NTSCStr(Prodotto.CodDopIgp).Trim, "@stato", If(bStato, " " & strStato, ""))
        If dt.Rows.Count = 0 Then Return ""
        Return NTSCStr(dt.Rows(0)("tb_idinterno")).Trim
    End Function

    ''' <summary>Writes the SIAN product codes on the company's rows of the telematic id.</summary>
    Public Overridable Function AggiornaDatiSian(ByVal strDitta As String, ByVal strIdTelematico As String, ByVal strPrimario As String, ByVal strSecondario As String) As Boolean
        EseguiConParametri("UPDATE tabhhit SET tb_codprimario = @prim, tb_codsecondario = @sec WHERE codditt = @ditta AND tb_idinterno = @id AND TRIM(tb_idinterno) <> ''",
                           "@prim", NTSCStr(strPrimario), "@sec", NTSCStr(strSecondario), "@ditta", strDitta, "@id", NTSCStr(strIdTelematico))
        Return True
    End Function
End Class
