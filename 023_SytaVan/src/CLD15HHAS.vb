''' <summary>
''' Data layer of the agent quotas TABHHAS, created by CLE15HHAS as "BD15HHAS": the duplicate check,
''' the rows for the agents still without one, and the booked quantities counted again from the "R"
''' orders, as the order entry (part 026) adds them up: a customer's row takes its orders, the agent's
''' row those of the customers without a row of their own; a row of year 0 counts every year.
''' </summary>
Public Class CLD15HHAS
   Inherits CLD__BASE

   ''' <summary>
   ''' True when another row of the company has the year, article, agent and customer of dtrRow. A
   ''' modified row that keeps these values is not compared with itself.
   ''' </summary>
   Public Overridable Function CheckRecordEsistente(ByVal strDitta As String, ByVal dtrRow As DataRow) As Boolean
      Dim strCampi() As String = {"tb_anno", "tb_codhhar", "tb_codhhcage", "tb_codconto"}
      If dtrRow.RowState = DataRowState.Modified AndAlso
         strCampi.All(Function(c) NTSCStr(dtrRow(c, DataRowVersion.Original)) = NTSCStr(dtrRow(c))) Then Return False

      Dim dttTmp As DataTable = EseguiConParametri("SELECT COUNT(*) FROM tabhhas WHERE codditt = @ditta AND tb_anno = @anno" &
                                                   " AND tb_codhhar = @codart AND tb_codhhcage = @agente AND tb_codconto = @conto",
                                                   "@ditta", strDitta, "@anno", NTSCInt(dtrRow("tb_anno")), "@codart", NTSCStr(dtrRow("tb_codhhar")),
                                                   "@agente", NTSCInt(dtrRow("tb_codhhcage")), "@conto", NTSCInt(dtrRow("tb_codconto")))
      Return NTSCInt(dttTmp.Rows(0)(0)) > 0
   End Function

   ''' <summary>
   ''' Adds a row (quantities 0, check strControllo) of the year and article for each agent of TABCAGE
   ''' that has none, with the article's and the agent's descriptions.
   ''' </summary>
   Public Overridable Function CaricaAgentiMancanti(ByVal strDitta As String, ByVal nAnno As Integer, ByVal strCodart As String, ByVal strControllo As String) As Boolean
      EseguiConParametri("INSERT INTO tabhhas (codditt, tb_anno, tb_codhhar, tb_deshhar, tb_codhhcage, tb_deshhcage, tb_codconto, tb_desconto, tb_qtaasse, tb_qtaord, tb_controllo)" &
                         " SELECT tabcage.codditt, @anno, @codart, COALESCE((SELECT ar_descr FROM artico WHERE artico.codditt = tabcage.codditt AND ar_codart = @codart), ''), tb_codcage, tb_descage, 0, '', 0, 0, @controllo" &
                         " FROM tabcage WHERE tabcage.codditt = @ditta AND tb_codcage > 0" &
                         " AND NOT EXISTS (SELECT 1 FROM tabhhas WHERE tabhhas.codditt = tabcage.codditt AND tb_anno = @anno AND tb_codhhar = @codart AND tb_codhhcage = tabcage.tb_codcage)",
                         "@ditta", strDitta, "@anno", nAnno, "@codart", strCodart, "@controllo", strControllo)
      Return True
   End Function

   ''' <summary>
   ''' Sets tb_qtaord of the company's rows of the year (every row for year 0) to the quantity of the
   ''' "R" order lines of the row's article, delivered in the row's year (any year for a row of year
   ''' 0), for the row's customer, or for the row's agent where the order's customer has no row.
   ''' </summary>
   Public Overridable Function RicalcoloPrenotato(ByVal strDitta As String, ByVal nAnno As Integer) As Boolean
      EseguiConParametri("UPDATE tabhhas h SET tb_qtaord = COALESCE((SELECT SUM(m.mo_quant) FROM movord m" &
                         " INNER JOIN testord t ON t.codditt = m.codditt AND t.td_tipork = m.mo_tipork AND t.td_anno = m.mo_anno AND t.td_serie = m.mo_serie AND t.td_numord = m.mo_numord" &
                         " WHERE m.codditt = h.codditt AND m.mo_tipork = 'R' AND m.mo_codart = h.tb_codhhar" &
                         " AND (h.tb_anno = 0 OR YEAR(m.mo_datcons) = h.tb_anno)" &
                         " AND ((h.tb_codconto <> 0 AND t.td_conto = h.tb_codconto)" &
                         " OR (h.tb_codconto = 0 AND t.td_codagen = h.tb_codhhcage AND NOT EXISTS (SELECT 1 FROM tabhhas c" &
                         " WHERE c.codditt = h.codditt AND c.tb_codhhar = h.tb_codhhar AND c.tb_codconto <> 0 AND c.tb_codconto = t.td_conto" &
                         " AND (c.tb_anno = 0 OR c.tb_anno = YEAR(m.mo_datcons)))))), 0)" &
                         " WHERE h.codditt = @ditta AND (@anno = 0 OR h.tb_anno = @anno)",
                         "@ditta", strDitta, "@anno", nAnno)
      Return True
   End Function
End Class
