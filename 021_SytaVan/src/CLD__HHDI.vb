''' <summary>
''' Data layer of the DOP/IGP names TABHHDI, created by CLE__HHDI as "BD__HHDI": the company's names,
''' the registry credentials and the date of the last update from the company's TABHHDIBE, the
''' names written one by one as the update from SIAN finds them, and the articles (ARTICO) that
''' still use a name. The company is the one last read by LeggiTABHHDI.
''' </summary>
Public Class CLD__HHDI
    Inherits CLD__BASE

    Protected strDitta As String = ""

    ''' <summary>Reads the company's names into ds as the table TABHHDI; its new rows take the company (SetTableDefaultValueFromDB).</summary>
    Public Overridable Function LeggiTABHHDI(ByVal strDittaIn As String, ByRef ds As DataSet) As Boolean
        strDitta = strDittaIn
        Return LeggiTabellaSemplice(strDitta, "TABHHDI", ds)
    End Function

    Public Overrides Sub SetTableDefaultValueFromDB(ByVal strTabella As String, ByRef ds As DataSet)
        MyBase.SetTableDefaultValueFromDB(strTabella, ds)
        ds.Tables(strTabella).Columns("codditt").DefaultValue = strDitta
    End Sub

    ''' <summary>The company's registry user and password (tb_utentews, tb_passwordws): False when it has none.</summary>
    Public Overridable Function LeggiCredenziali(ByVal strDittaIn As String, ByRef dtt As DataTable) As Boolean
        dtt = EseguiConParametri("SELECT tb_utentews, tb_passwordws FROM tabhhdibe WHERE codditt = @ditta", "@ditta", strDittaIn)
        Return dtt.Rows.Count > 0 AndAlso NTSCStr(dtt.Rows(0)("tb_utentews")).Trim <> ""
    End Function

    ''' <summary>
    ''' Writes one name: "N" adds it, "M" changes its description and old code, "E" deletes it. The code
    ''' goes into the list of the added, modified or deleted ones.
    ''' </summary>
    Public Overridable Function AggiornaCodiceDopIgp(ByVal strTipoOp As String, ByVal strCodice As String, ByVal strDescr As String, ByVal strTipo As String, ByVal strPregresso As String,
                                                     ByRef lstAggiunti As List(Of String), ByRef lstModificati As List(Of String), ByRef lstEliminati As List(Of String)) As Boolean
        Select Case strTipoOp
            Case "N"
                EseguiConParametri("INSERT INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi, tb_codalt) VALUES (@ditta, @cod, @des, @alt)",
                                   "@ditta", strDitta, "@cod", strCodice, "@des", strDescr, "@alt", strPregresso)
                lstAggiunti.Add(strCodice)
            Case "M"
                EseguiConParametri("UPDATE tabhhdi SET tb_deshhdi = @des, tb_codalt = @alt WHERE codditt = @ditta AND tb_codhhdi = @cod",
                                   "@ditta", strDitta, "@cod", strCodice, "@des", strDescr, "@alt", strPregresso)
                lstModificati.Add(strCodice)
            Case "E"
                EseguiConParametri("DELETE FROM tabhhdi WHERE codditt = @ditta AND tb_codhhdi = @cod", "@ditta", strDitta, "@cod", strCodice)
                lstEliminati.Add(strCodice)
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>True when no article of the company uses the name; else False, with the articles under the code in dicArticoli.</summary>
    Public Overridable Function VerificaCodiceDopIgp(ByVal strCodice As String, ByRef dicArticoli As Dictionary(Of String, List(Of String))) As Boolean
        Dim dtt As DataTable = EseguiConParametri("SELECT ar_codart FROM artico WHERE codditt = @ditta AND ar_hhcoddopigp = @cod ORDER BY ar_codart",
                                                  "@ditta", strDitta, "@cod", strCodice)
        If dtt.Rows.Count = 0 Then Return True
        dicArticoli(strCodice) = dtt.Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("ar_codart"))).ToList
        Return False
    End Function

    ''' <summary>Puts the date of the last update from SIAN in the company's TABHHDIBE.</summary>
    Public Overridable Function AggiornaDataDopIgp(ByVal strDittaIn As String, ByVal dtData As Date) As Boolean
        EseguiConParametri("UPDATE tabhhdibe SET tb_ultaggdopigp = @data WHERE codditt = @ditta", "@ditta", strDittaIn, "@data", dtData)
        Return True
    End Function
End Class
