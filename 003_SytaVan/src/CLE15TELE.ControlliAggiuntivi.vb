' Applies per-operation checks to one document row that has already been turned into a product
' entry of an operation, and records any problem as a warning through InserisciSegnalazione. Each
' warning names the document by its translated type, year, series, number and row. The operation
' type chooses which rule set applies. Most types first copy the caller's position and
' article-order values onto the product, then test alcohol grades, category codes, registry data
' or containers depending on that position. ControlloVasche runs the container checks, and its
' result is kept in errRecip. A final check runs only when no container check was recorded for the
' row.
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports Bn
Imports SytaVan.CLN__STD
Imports SytaVan.CNV__STD
Imports SytaVan.CLE__STD
Imports SytaVan.LIB__STD

Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Validates and fills one product of an operation for the document row rwO. prodOp is changed
    ''' in place. OrdineArticolo is ByRef because the TAGL, CASD and USSD branches advance the
    ''' caller's counter, so each new article in a sequence gets the next number. pos and
    ''' posPrecedenteReale become the product's Posizione and PosizioneReale in most branches.
    ''' NuovoProdotto matters only for CASD and USSD. Nothing is returned: every problem found is
    ''' reported through InserisciSegnalazione, and processing continues.
    ''' </summary>
    Public Overridable Sub ControlliAggiuntivi(ByRef prodOp As cProdotto, ByVal oper As cOperazione, ByVal pos As Integer, ByVal posPrecedenteReale As Integer, ByRef OrdineArticolo As Integer, ByVal rwO As DataRow, ByVal NuovoProdotto As Boolean)
        ' Holds the result of the last container check, or True when a branch handles containers
        ' itself. When it is still False after the Select, the committente check at the end of the
        ' method may run ControlloVasche a second time.
        Dim errRecip As Boolean = False
        ' Each branch tests the PosizioneReale or Posizione that it has just assigned. The SPAB,
        ' IMBO, CERT, TRSO and PERD branches do not follow this pattern, so their tests see
        ' whatever values prodOp already carried when the method was called.
        Select Case oper.OperationType
            Case "ACET"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' At real position 1 the effective and potential grades must both be non-zero.
                ' Each missing grade produces its own warning, so a row with both grades at 0 gets
                ' two warnings.
                If prodOp.PosizioneReale = 1 Then
                    If prodOp.TitoloAlcolEff = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
            Case "ACID"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' At real positions 1 and 3 the containers are checked. The two conditions exclude
                ' each other, so errRecip receives at most one result.
                If prodOp.PosizioneReale = 1 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
                If prodOp.PosizioneReale = 3 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            Case "APRT"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                If prodOp.PosizioneReale = 1 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
                If prodOp.PosizioneReale = 3 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            ' Only real position 1 triggers a container check here. At other positions errRecip
            ' stays False, which leaves the row open to the final committente check.
            Case "AVLT"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                If prodOp.PosizioneReale = 1 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            ' Only records the position data for this type; no grade or container rule applies.
            Case "BABS"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
            Case "CERT"
                ' The container check depends on the product's physical state being "1", not on
                ' its position. No position data is assigned in this branch.
                If prodOp.StatoFisico = "1" Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            Case "DENT"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' A product in position 2 has its quantity forced to 0. The test uses Posizione
                ' (the pos argument), not PosizioneReale.
                If prodOp.Posizione = 2 Then
                    prodOp.Quantita = 0
                End If
            Case "DISA"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                If prodOp.PosizioneReale = 1 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
                If prodOp.PosizioneReale = 3 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            ' The grade rules depend on the real position. At 1 and 3, only the total grade may be
            ' set. At 2, only the potential grade may be set. In each case a grade that must be
            ' present is flagged when it is 0, and a grade that must be absent is flagged when it
            ' is above 0.
            Case "DOLC"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                If prodOp.PosizioneReale = 1 Then
                    If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
                If prodOp.PosizioneReale = 2 Then
                    If prodOp.TitoloAlcoTot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
                If prodOp.PosizioneReale = 3 Then
                    If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    ' At position 3 the article is also looked up by id in AnagraficaProdotti.
                    ' When no entry matches, the enological-practice check below is skipped
                    ' without any warning.
                    Dim codArticolo As String = prodOp.Articolo
                    Dim oAnagrafica As cAnagraficaProdotto = AnagraficaProdotti.FirstOrDefault(Function(m) m.id = codArticolo)
                    If Not oAnagrafica Is Nothing Then
                        ' The warning text names practice 04 as Dolcificato; it is issued when the
                        ' article's registry entry lacks that code.
                        If Not oAnagrafica.PraticheEnologiche.Contains("04") Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere la pratica enologica Dolcificato (04). ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    End If
                End If
            Case "IMBO"
                ' The container check uses the product's existing Posizione, because this branch
                ' does not assign pos to it.
                If prodOp.Posizione = 1 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            Case "FRAB"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' At real position 1 the grade rule depends on the article category. For category
                ' "07", the potential grade must be present and the total grade absent. Any other
                ' category needs the reverse. For example, category "12" with TitoloAlcoTot 0 and
                ' TitoloAlcolPot 5 gets two warnings. In every category the effective grade must
                ' be absent, and the containers are then checked.
                If prodOp.PosizioneReale = 1 Then
                    If NTSCStr(rwO("ar_hhcodcategoria")) = "07" Then
                        If prodOp.TitoloAlcoTot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        If prodOp.TitoloAlcolPot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    Else
                        If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    End If
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
                ' At real position 2 the containers are checked and no grade rule applies.
                If prodOp.PosizioneReale = 2 Then
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
                ' Real position 3 uses the same grade rule as the non-"07" categories at position
                ' 1, followed by the container check.
                If prodOp.PosizioneReale = 3 Then
                    If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    errRecip = ControlloVasche(prodOp, rwO)
                End If
            ' Like SFEC and SVIN below, this branch only records the position data, and no check
            ' follows.
            Case "PIGI"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
            Case "SCDS"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' Only category "33" at real position 2 is checked, and only for a potential grade
                ' that must be absent.
                If prodOp.PosizioneReale = 2 Then
                    If NTSCStr(rwO("ar_hhcodcategoria")) = "33" Then
                        If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    End If
                End If
            Case "SCZC"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' At real position 1, the article's registry entry is searched, and every variety
                ' with a percentage above 0 adds one warning. Two such varieties therefore give
                ' two identical messages. A missing registry entry, or one with no varieties,
                ' gives none.
                If prodOp.PosizioneReale = 1 Then
                    Dim codArticolo As String = prodOp.Articolo
                    Dim oAnagrafica As cAnagraficaProdotto = AnagraficaProdotti.FirstOrDefault(Function(m) m.id = codArticolo)
                    If Not oAnagrafica Is Nothing Then
                        For Each oVarieta As cVarieta In oAnagrafica.Varieta
                            If oVarieta.Percentuale > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere la percentuale varietale. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        Next
                    End If
                End If
                ' At real position 2 the total grade must be present, while the potential and
                ' effective grades must be absent.
                If prodOp.PosizioneReale = 2 Then
                    If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
            Case "SFEC"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
            Case "SPAB"
                ' The grade rules read PosizioneReale before this branch assigns
                ' posPrecedenteReale further down. They therefore apply to the value the product
                ' already carried. Categories "07" and "41" follow the potential-grade rule, and
                ' all other categories follow the total-grade rule.
                If prodOp.PosizioneReale = 1 Then
                    If NTSCStr(rwO("ar_hhcodcategoria")) = "07" OrElse NTSCStr(rwO("ar_hhcodcategoria")) = "41" Then
                        If prodOp.TitoloAlcoTot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        If prodOp.TitoloAlcolPot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    Else
                        If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    End If
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
                ' At real position 4 only category "32" is checked: a potential grade must be
                ' absent and a total grade must be present.
                If prodOp.PosizioneReale = 4 Then
                    If NTSCStr(rwO("ar_hhcodcategoria")) = "32" Then
                        If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                        If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    End If
                End If
                ' At real position 5 the total grade must be present, while the potential and
                ' effective grades must be absent.
                If prodOp.PosizioneReale = 5 Then
                    If prodOp.TitoloAlcoTot = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo deve avere il grado totale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolPot > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado potenziale indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                    If prodOp.TitoloAlcolEff > 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo non deve avere il grado effettivo indicato. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
                ' The position data is assigned only after the grade checks above. The container
                ' rule that follows therefore uses the new real position, while the grade rules
                ' used the old one.
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
                ' At real positions 1, 2 and 5, the container rule here replaces ControlloVasche:
                ' the product needs at least one CodRecipiente. errRecip is set to True even when
                ' the list is empty, so the final committente check never runs for these
                ' positions.
                If prodOp.PosizioneReale = 1 Or prodOp.PosizioneReale = 2 Or prodOp.PosizioneReale = 5 Then
                    errRecip = True
                    If prodOp.CodRecipiente.Count = 0 Then InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} manca il numero vasca. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
            Case "SVIN"
                prodOp.Posizione = pos
                prodOp.PosizioneReale = posPrecedenteReale
                prodOp.OrdineArticolo = OrdineArticolo
            Case "TAGL"
                ' The positions come from the row field mm_hhrifrigatpbf, not from the arguments,
                ' and Posizione and PosizioneReale get the same value.
                prodOp.Posizione = NTSCInt(rwO("mm_hhrifrigatpbf"))
                prodOp.PosizioneReale = NTSCInt(rwO("mm_hhrifrigatpbf"))
                ' Only the row with value 1 takes a new article number and advances the caller's
                ' counter. For example, with OrdineArticolo at 4, such a product gets 4 and the
                ' caller's counter becomes 5. A row with value 2 keeps whatever OrdineArticolo the
                ' product already had.
                If NTSCInt(rwO("mm_hhrifrigatpbf")) = 1 Then
                    prodOp.OrdineArticolo = OrdineArticolo
                    OrdineArticolo = OrdineArticolo + 1
                End If
                ' The container check runs for every row of this type, whatever its position.
                errRecip = ControlloVasche(prodOp, rwO)
            Case "TRSO"
                ' The container check always runs, and no position data is assigned.
                errRecip = ControlloVasche(prodOp, rwO)
            Case "CASD", "USSD"
                ' Only a newly created product is placed at position 1 and given the next article
                ' number, which then advances the caller's counter. A product already seen keeps
                ' its number, so repeated rows for it do not use up extra numbers.
                If NuovoProdotto Then
                    prodOp.Posizione = 1
                    prodOp.OrdineArticolo = OrdineArticolo
                    OrdineArticolo = OrdineArticolo + 1
                End If
                ' This check reads StatoFisico from the product. The final block below reads
                ' ar_hhcodstatofisico from the row.
                If prodOp.StatoFisico = "1" Then errRecip = ControlloVasche(prodOp, rwO)
            Case "PERD"
                ' This is the only branch that passes True as the third argument of
                ' ControlloVasche.
                errRecip = ControlloVasche(prodOp, rwO, True)
                ' A category "114" article is always reported, after the container check has
                ' already run. The message describes it as a product that is not allowed.
                If NTSCStr(rwO("ar_hhcodcategoria")) = "114" Then
                    InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'articolo di categoria 114 (distillato di vino) non è consentito. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim()), NTSCStr(rwO("tm_anno")).Trim(), NTSCStr(rwO("tm_serie")).Trim(), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
        End Select
        ' The check runs when no branch recorded a container result and CodCommittente compares
        ' greater than an empty string; a null or empty value fails that comparison in VB.
        ' Branches that returned False from ControlloVasche or never set errRecip both qualify. In
        ' those cases a row whose physical state is "1" can have its containers checked a second
        ' time.
        If Not errRecip AndAlso oper.CodCommittente > "" Then
            If NTSCStr(rwO("ar_hhcodstatofisico")) = "1" Then
                errRecip = ControlloVasche(prodOp, rwO)
            End If
        End If
    End Sub
End Class
