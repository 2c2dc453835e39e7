''' <summary>
''' The order processing's entity as this part overrides it (the host creates it in place of its
''' CLEORGNNP): the orders of one loading list become the order picker's selection in TTOLTOMO.
''' </summary>
Public Class CLFORGNNP
    Inherits CLEORGNNP

    ''' <summary>Puts in TTOLTOMO, for lSenuInstid, the orders of type strSenuTipork on the loading list nDist (of the year nAnno, when above 0).</summary>
    Public Sub OrdiniDaDistintaDiCarico(ByVal nDist As Integer, ByVal nAnno As Integer)
        CLD__BASE.EseguiConParametri("INSERT INTO ttoltomo (codditt, instid, tt_olprogr, tt_motipork, tt_moanno, tt_moserie, tt_monumord) SELECT codditt, @i, ROW_NUMBER() OVER (ORDER BY td_anno, td_serie, td_numord), td_tipork, td_anno, td_serie, td_numord FROM testord WHERE codditt = @d AND td_tipork = @t AND td_hhprogdis = @n AND (@a <= 0 OR td_hhannodis = @a)", "@i", lSenuInstid, "@d", strDittaCorrente, "@t", strSenuTipork, "@n", nDist, "@a", nAnno)
    End Sub
End Class
