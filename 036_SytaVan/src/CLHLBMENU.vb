' Builds and runs the SQL that lists the component rows (movdis) of a distinta (distbas) for a
' parent article, replacing the inherited child search only when the company has the
' PDB_DibaVuotiForn option. The override reads the option and hands the call back to the base
' method when it is empty. Otherwise it offers the call to a customization hook, then composes its
' own query in stages: a SELECT list chosen by variant management, document or zoom use and phase
' management; joins that start from the distinta named in the parent's ar_hhcoddbvuotiforn;
' optional filters; an optional UNION ALL row for the previous cycle phase; and a sort. The
' resulting table goes back through the ByRef dttMovdis after a warehouse correction call and a
' provenance fix driven by the TABMAGA warehouse table.
Option Strict Off
Option Explicit On

''' <summary>
''' Derives from CLDLBMENU and adds one public field plus an override of TrattaDb_TrovaFigli that
''' takes over the child search when the company option is set.
''' </summary>
Public Class CLHLBMENU
    Inherits CLDLBMENU

    ''' <summary>
    ''' Holds the option value read at the start of every call, so after a call it reflects the
    ''' company most recently passed in; within this class its only use is to decide whether the
    ''' base method handles the call.
    ''' </summary>
    Public strPDBDibaVuotiForn As String = ""

    ''' <summary>
    ''' Returns True after replacing dttMovdis with the child rows. It returns False when
    ''' TrattaDb_TrovaFigli_CorreggiMagUltmag reports failure or when an exception is caught,
    ''' because after GestErr the function reaches End Function without a Return and a Boolean
    ''' function then yields False. dttMovdis is ByRef and is reassigned, not filled, so callers
    ''' must read it back after the call.
    ''' </summary>
    Public Overrides Function TrattaDb_TrovaFigli(ByVal strDitta As String, ByRef dttMovdis As DataTable, ByVal strTipoArtConf As String, _
                                                  ByVal strCodart As String, _
                                                  ByVal strCodRoot As String, _
                                                  ByVal strGesvarPadr As String, _
                                                  ByVal bNoFiltroValidita As Boolean, _
                                                  ByVal bUsaFiltroPadre As Boolean, _
                                                  ByVal strTipoRoot As String, _
                                                  ByVal dtDatValConv As Date, _
                                                  ByVal nSortTipoFiglio As Integer, _
                                                  ByVal bEscludiFornitoDaTerz As Boolean, _
                                                  ByVal lCodclie As Integer, _
                                                  ByVal lLotto As Integer, _
                                                  ByVal bUsaFiltroCommessa As Boolean, _
                                                  ByVal lCommeca As Integer, _
                                                  ByVal strDescrTagliaPadr As String, _
                                                  ByVal nIndiceTagliaPadr As Integer, _
                                                  ByVal bGestFase As Boolean, _
                                                  ByVal nFase As Integer, _
                                                  ByVal bDbDoc As Boolean, _
                                                  ByVal strCoddb As String, _
                                                  ByVal strVersDb As String, _
                                                  ByVal strCiclo As String, _
                                                  ByVal strVersCiclo As String, _
                                                  ByVal bEscludiNoMRPDIBA As Boolean, _
                                                  ByVal nCodStabilimento As Integer) As Boolean

        ' The flag is the company's option PDB_DibaVuotiForn (program BSLBMENU).
        strPDBDibaVuotiForn = GetSettingBusDitt(strDitta, "BSLBMENU", "OPZIONI", ".", "PDB_DibaVuotiForn", "", " ", "")

        ' An empty option keeps the inherited behaviour: every argument is passed through
        ' unchanged and nothing below runs, neither the hook, the query building nor the
        ' provenance correction.
        If strPDBDibaVuotiForn = "" Then
            Return MyBase.TrattaDb_TrovaFigli(strDitta, dttMovdis, strTipoArtConf, _
                                               strCodart, strCodRoot, strGesvarPadr, _
                                               bNoFiltroValidita, bUsaFiltroPadre, _
                                               strTipoRoot, dtDatValConv, nSortTipoFiglio, _
                                               bEscludiFornitoDaTerz, lCodclie, lLotto, _
                                               bUsaFiltroCommessa, lCommeca, strDescrTagliaPadr, _
                                               nIndiceTagliaPadr, bGestFase, nFase, bDbDoc, _
                                               strCoddb, strVersDb, strCiclo, strVersCiclo, bEscludiNoMRPDIBA, _
                                               nCodStabilimento)
        End If

        Dim strSQL As String = ""
        ' Stays 0 unless bGestFase is set; both tests against -1 further down sit inside bGestFase
        ' checks, so they only ever see a value assigned by TrattaDb_TrovaFasePrec.
        Dim nFaseCicloPadre As Integer
        ' Extra child-article columns appended to every SELECT list built below, including the
        ' phase row of the UNION ALL, where the alias articoFiglio is rewritten to artico.
        Dim strFieldsArVuoti As String = ""
        ' Target of each ValCodiceDb warehouse lookup in the final loop; the same table instance
        ' is reused for every row.
        Dim dttTabmaga As New DataTable

        Try
            Dim vRet As Object = Nothing

            ' The hook's argument list follows the method's parameter order, so dttMovdis sits at
            ' index 1; adding or reordering parameters here shifts that index and breaks the
            ' read-back below.
            Dim aParam As New ArrayList(New Object() {strDitta, dttMovdis, strTipoArtConf, _
                                                      strCodart, strCodRoot, strGesvarPadr, _
                                                      bNoFiltroValidita, bUsaFiltroPadre, _
                                                      strTipoRoot, dtDatValConv, nSortTipoFiglio, _
                                                      bEscludiFornitoDaTerz, lCodclie, lLotto, _
                                                      bUsaFiltroCommessa, lCommeca, strDescrTagliaPadr, _
                                                      nIndiceTagliaPadr, bGestFase, nFase, bDbDoc, _
                                                      strCoddb, strVersDb, strCiclo, strVersCiclo, bEscludiNoMRPDIBA})

            ' When a customization claims the call, its result replaces everything this method
            ' would build: the table left in aParam(1) becomes dttMovdis and vRet, converted with
            ' CBool, becomes the return value.
            If CLN__STD.CheckInvokeCustomFunction(CustomClass, Me, System.Reflection.MethodBase.GetCurrentMethod, _
                                              aParam, vRet) Then
                ' The ArrayList holds only a reference to the caller's table, so a new table
                ' assigned by the hook reaches the caller solely through this explicit copy back
                ' into the ByRef parameter.
                dttMovdis = CType(aParam(1), DataTable)
                Return CBool(vRet)
            End If

            ' Articles with variant management 'K' take a separate path: children come from movdis
            ' rows joined to compchi through movdichi, and none of the customer, commessa, lot,
            ' third-party or MRP filters of the other path are added to these queries.
            If strGesvarPadr = "K" Then
                ' Shared FROM part of both K queries. distbas is selected through the parent's
                ' ar_hhcoddbvuotiforn, each movdis row needs a movdichi key row, and that key must
                ' match a compchi row; because every join is INNER, a movdis row lacking any
                ' partner drops out of the result.
                Dim strJoinFigli As String = " FROM distbas " & _
                 "  INNER JOIN artico AS articoPadre ON distbas.codditt = articoPadre.codditt AND " & _
                    "distbas.db_coddb = articoPadre.ar_hhcoddbvuotiforn " & _
                 "  INNER JOIN movdis ON distbas.codditt = movdis.codditt AND " & _
                    "distbas.db_coddb = movdis.md_coddb " & _
                 "  INNER JOIN movdichi ON movdichi.codditt = movdis.codditt AND " & _
                    "movdichi.mdc_coddb = movdis.md_coddb AND " & _
                    "movdichi.mdc_riga = movdis.md_riga " & _
                 "  INNER JOIN artico AS articoFiglio ON movdis.codditt = articoFiglio.codditt AND " & _
                    "movdis.md_codfigli = articoFiglio.ar_codart " & _
                 "  INNER JOIN compchi ON movdichi.codditt = compchi.codditt AND " & _
                    "movdichi.mdc_valchia = compchi.cch_valchia AND " & _
                    "movdichi.mdc_codchia = compchi.cch_codchia "

                ' In the K path the phase-level columns are fixed: xx_verscorr is blank,
                ' xx_codcent is 0, and xx_magstock and xx_makebuy come straight from the child
                ' article, since artfasi and tabcicl are not joined here.
                strFieldsArVuoti = ", articoFiglio.ar_provenmp as xx_provenmp, articoFiglio.ar_coddb as xx_coddb, " & _
                                  "articoFiglio.ar_magstock As xx_magstock, " & _
                                  "'' as xx_tipom, articoFiglio.ar_codcicl as xx_codcicl, " & _
                                  "'' as xx_verscorr, " & _
                                  "0 as xx_codcent, " & _
                                  "articoFiglio.ar_magprod as xx_magprod, " & _
                                  "articoFiglio.ar_makebuy As xx_makebuy, " & _
                                  "articoFiglio.ar_forn as xx_forn1, " & _
                                  "articoFiglio.ar_forn2 as xx_forn2, " & _
                                  "articoFiglio.ar_umpdapra as xx_umpdapra, " & _
                                  "articoFiglio.ar_confez2 as xx_confez2, " & _
                                  "articoFiglio.ar_unmis2 as xx_unmis2, " & _
                                  "articoFiglio.ar_um4 as xx_um4, " & _
                                  "articoFiglio.ar_unmis5 as xx_unmis5, " & _
                                  "articoFiglio.ar_unmis6 as xx_unmis6, " & _
                                  "articoFiglio.ar_unmis7 as xx_unmis7, " & _
                                  "articoFiglio.ar_unmis8 as xx_unmis8"

                ' Document use: compchi rows are matched against the parent code with its 8th
                ' character from the right replaced by strTipoArtConf, computed in SQL with the
                ' same Left/Right split, and no validity or parent filter is added.
                If bDbDoc Then    ' trova figli per dibavuoti su un documento
                    ' For children with ar_tipoopz 'C' the child code is rebuilt from the root:
                    ' all but its last 8 characters, then the child's ar_tipo, then its last 7.
                    ' With root AAAAAAAXBBBBBBB (15 characters) and ar_tipo 'Z' the result is
                    ' AAAAAAAZBBBBBBB. strCodRoot needs at least 8 characters, otherwise Left gets
                    ' a negative length, raises an exception and control ends in the Catch.
                    strSQL = " SELECT distbas.db_fascialiv, " & _
                             "movdis.md_coddb, " & _
                             "movdis.md_riga, " & _
                             "(CASE WHEN articoFiglio.ar_tipoopz= 'C' THEN " & _
                              CStrSQL(Left(strCodRoot, Len(strCodRoot) - 8)) & " + articoFiglio.ar_tipo + " & _
                              CStrSQL(Right(strCodRoot, 7)) & _
                             " ELSE movdis.md_codfigli " & _
                             "END) as md_codfigli, " & _
                             "movdis.md_unmis, " & _
                             "movdis.md_quant, " & _
                             "movdis.md_ump, " & _
                             "movdis.md_quantump, " & _
                             "movdis.md_tipofigl, " & _
                             "movdis.md_sfrido, " & _
                             "movdis.md_sottopr, " & _
                             "movdis.md_perpz, " & _
                             "movdis.md_note, " & _
                             "movdis.md_formula, " & _
                             "movdis.md_dtinval, " & _
                             "movdis.md_dtfival, " & _
                             "movdis.md_proven, " & _
                             "movdis.md_codmaga, " & _
                             "movdis.md_ultmaga, " & _
                             "movdis.md_commeca, " & _
                             "movdis.md_filtart, " & _
                             "movdis.md_filtart2, " & _
                             "movdis.md_perpian, " & _
                             "movdis.md_perpian2, " & _
                             "movdis.md_ritardo, " & _
                             "movdis.md_faseiniz, " & _
                             "movdis.md_coclie, " & _
                             "movdis.md_lottoin, " & _
                             "movdis.md_lottofi, " & _
                             "movdis.md_misura1, " & _
                             "movdis.md_misura2, " & _
                             "movdis.md_misura3, " & _
                             "movdis.md_interr, " & _
                             "movdis.md_fasefigli, " & _
                             "movdis.md_usaversp, " & _
                             "movdis.md_codposi, " & _
                             "articoPadre.ar_tipoopz AS TipoOpzPadre, " & _
                             "articoPadre.ar_rrfence AS RRFence, " & _
                             "articoPadre.ar_fcorrlt AS Fcorrlt, " & _
                             "articoFiglio.ar_tipoopz AS TipoOpzFiglio, " & _
                             "articoFiglio.ar_unmis, " & _
                             "articoFiglio.ar_descr, " & _
                             "articoFiglio.ar_desint, " & _
                             "articoFiglio.ar_codiva, " & _
                             "articoFiglio.ar_contros, " & _
                             "articoFiglio.ar_note, " & _
                             "articoFiglio.ar_forn, " & _
                             "articoFiglio.ar_famprod, " & _
                             "articoFiglio.ar_perqta, " & _
                             "articoFiglio.ar_stainv, " & _
                             "articoFiglio.ar_consmrp, " & _
                             "articoFiglio.ar_pesoca, " & _
                             "'N' AS FiglioFantasma, " & _
                             "articoFiglio.ar_gesfasi as ar_gesfasi, " & _
                             " articoFiglio.ar_umpdapra as xx_umpdapra, " & _
                                  "articoFiglio.ar_confez2 as xx_confez2, " & _
                                  "articoFiglio.ar_unmis2 as xx_unmis2, " & _
                                  "articoFiglio.ar_um4 as xx_um4, " & _
                                  "articoFiglio.ar_unmis5 as xx_unmis5, " & _
                                  "articoFiglio.ar_unmis6 as xx_unmis6, " & _
                                  "articoFiglio.ar_unmis7 as xx_unmis7, " & _
                                  "articoFiglio.ar_unmis8 as xx_unmis8" & _
                        strFieldsArVuoti & _
                        strJoinFigli & _
                        " WHERE distbas.codditt = " & CStrSQL(strDitta) & _
                        " AND articoPadre.ar_codart = " & CStrSQL(strCodart) & _
                        " AND cch_codart = Left(articoPadre.ar_codart, Len(articoPadre.ar_codart) - 8) + " & CStrSQL(strTipoArtConf) & " " & _
                        " + Right(articoPadre.ar_codart, 7)" & _
                        ""
                Else    ' trova figli per dibavuoti su uno zoom
                    ' Zoom use rebuilds the child code the same way; for 'C' children
                    ' TipoOpzFiglio is blanked and GesvarFiglio forced to 'K'. Here compchi must
                    ' match strCodRoot unchanged, unlike the document query, which derives the key
                    ' from the parent code and strTipoArtConf.
                    strSQL = " SELECT distbas.db_fascialiv, distbas.db_fantasma, movdis.md_coddb, movdis.md_riga, " & _
                             "       (CASE WHEN articoFiglio.ar_tipoopz = 'C' THEN " & _
                                 CStrSQL(Left(strCodRoot, Len(strCodRoot) - 8)) & " + articoFiglio.ar_tipo + " & _
                                CStrSQL(Right(strCodRoot, 7)) & _
                             " ELSE movdis.md_codfigli END) as md_codfigli, " & _
                             "       movdis.md_unmis, movdis.md_quant, movdis.md_ump, movdis.md_quantump, " & _
                             "       movdis.md_tipofigl, movdis.md_sfrido, movdis.md_sottopr, movdis.md_perpz, " & _
                             "       movdis.md_note, movdis.md_formula, movdis.md_dtinval, movdis.md_dtfival, " & _
                             "       movdis.md_proven, movdis.md_codmaga, movdis.md_ultmaga, movdis.md_commeca, " & _
                             "       movdis.md_filtart, movdis.md_filtart2, movdis.md_perpian, movdis.md_perpian2, " & _
                             "       movdis.md_ritardo, movdis.md_faseiniz, movdis.md_coclie, movdis.md_lottoin, " & _
                             "       movdis.md_lottofi, movdis.md_misura1, movdis.md_misura2, movdis.md_misura3, " & _
                             "       movdis.md_interr, movdis.md_fasefigli, movdis.md_usaversp, movdis.md_codposi, articoPadre.ar_tipoopz AS TipoOpzPadre, " & _
                             "       articoPadre.ar_rrfence AS RRFence, articoPadre.ar_fcorrlt AS FCorrlt, " & _
                             "       articoPadre.ar_gesvar AS GesvarPadre, " & _
                             "       (CASE WHEN articoFiglio.ar_tipoopz= 'C' THEN ' ' ELSE " & _
                                 "articoFiglio.ar_tipoopz END) AS TipoOpzFiglio, " & _
                             "       articoFiglio.ar_codtagl as TaglieColoriFiglio, articoFiglio.ar_unmis, " & _
                             "       (CASE WHEN articoFiglio.ar_tipoopz= 'C' THEN 'K' ELSE " & _
                                 "articoFiglio.ar_gesvar END) AS GesvarFiglio, " & _
                             "       articoFiglio.ar_tipo, 'N' AS FiglioFantasma,  '000' As xx_versdb, articoPadre.ar_gescomm AS GescommPadre, " & _
                             "       articoFiglio.ar_gesfasi AS GesfasiFiglio, articoFiglio.ar_makebuy AS MakeBuyFiglio, 'M' AS TipRiga" & _
                        strFieldsArVuoti & _
                        strJoinFigli & _
                        " WHERE distbas.codditt = " & CStrSQL(strDitta) & _
                        " AND articoPadre.ar_codart = " & CStrSQL(strCodart) & _
                        " AND cch_codart = " & CStrSQL(strCodRoot)
                    ' Validity and parent filters are the only optional conditions of the zoom K
                    ' query; each helper returns a fragment that is appended directly after the
                    ' existing WHERE conditions.
                    If Not bNoFiltroValidita Then _
                        strSQL = strSQL & TrattaDb_GeneraFiltroValidita(strVersDb, dtDatValConv, False, strDitta)
                    If bUsaFiltroPadre Then _
                        strSQL = strSQL & TrattaDb_GeneraFiltroPadre(strCodart, strCodRoot, strTipoRoot, False)
                End If
            Else
                ' Outside the K path artfasi is left-joined on child and md_fasefigli, so a
                ' phase-level value overrides the article's: a child with ar_makebuy 'B' and an
                ' artfasi row with af_makebuy 'M' yields xx_makebuy 'M', while a missing artfasi
                ' row, or a NULL af_makebuy, leaves 'B'. The same fallback applies to the stock
                ' warehouse, and xx_verscorr comes from the child's cycle in tabcicl.
                strFieldsArVuoti = ", articoFiglio.ar_provenmp as xx_provenmp, " & _
                                  "articoFiglio.ar_coddb as xx_coddb, " & _
                                  " CASE WHEN artfasi.af_magstock Is NULL THEN articoFiglio.ar_magstock ELSE artfasi.af_magstock END As xx_magstock, " & _
                                  "'' as xx_tipom, " & _
                                  "articoFiglio.ar_codcicl as xx_codcicl, " & _
                                  " tabcicl.tb_verscorr as xx_verscorr, " & _
                                  "0 as xx_codcent, " & _
                                  "articoFiglio.ar_magprod as xx_magprod, " & _
                                  "CASE WHEN artfasi.af_makebuy Is NULL THEN articoFiglio.ar_makebuy ELSE artfasi.af_makebuy END As xx_makebuy, " & _
                                  "articoFiglio.ar_forn as xx_forn1, " & _
                                  "articoFiglio.ar_forn2 as xx_forn2, " & _
                                  "articoFiglio.ar_umpdapra as xx_umpdapra, " & _
                                  "articoFiglio.ar_confez2 as xx_confez2, " & _
                                  "articoFiglio.ar_unmis2 as xx_unmis2, " & _
                                  "articoFiglio.ar_um4 as xx_um4, " & _
                                  "articoFiglio.ar_unmis5 as xx_unmis5, " & _
                                  "articoFiglio.ar_unmis6 as xx_unmis6, " & _
                                  "articoFiglio.ar_unmis7 as xx_unmis7, " & _
                                  "articoFiglio.ar_unmis8 as xx_unmis8"

                ' GESTIONE CICLI ESTERNI
                If bGestFase Then
                    ' The previous phase is looked up only when phases are managed; its number
                    ' later selects the single cycle row appended with UNION ALL, and a result of
                    ' -1 means no row is appended.
                    nFaseCicloPadre = TrattaDb_TrovaFasePrec(strDitta, strCiclo, strVersCiclo, dtDatValConv, _
                                                         strCodart, strCodRoot, strTipoRoot, nFase, _
                                                         lCommeca, lCodclie, bNoFiltroValidita, _
                                                         bUsaFiltroPadre, bUsaFiltroCommessa)
                End If

                If bDbDoc Then
                    ' trova figli di dibavuoti su un documento      GescommPadre dimenticato in MG
                    If bGestFase Then
                        ' With phases the movdis columns are listed explicitly, in a fixed order
                        ' and including md_tctipo, because a UNION ALL branch may follow and must
                        ' return the same number of columns in the same order.
                        strSQL = " Select distbas.db_fascialiv, md_coddb, md_riga, md_codfigli, md_unmis, md_quant, md_ump, md_quantump, md_tipofigl, md_sfrido, " & _
                            "        md_sottopr, md_perpz, md_note, md_formula, md_dtinval, md_dtfival, md_proven, md_codmaga, md_ultmaga, md_commeca, " & _
                            "        md_filtart, md_filtart2, md_perpian, md_perpian2, md_ritardo, md_faseiniz, md_coclie, md_lottoin, md_lottofi, " & _
                            "        md_misura1, md_misura2, md_misura3, md_interr, md_fasefigli, md_tctipo, md_usaversp, md_codposi, articoPadre.ar_tipoopz AS TipoOpzPadre, " & _
                            "        articoPadre.ar_rrfence AS RRFence, articoPadre.ar_fcorrlt AS Fcorrlt, articoPadre.ar_gesvar AS GesvarPadre, " & _
                            "        articoFiglio.ar_tipoopz AS TipoOpzFiglio, articoFiglio.ar_codtagl AS TaglieColoriFiglio, articoFiglio.ar_unmis, " & _
                            "        articoFiglio.ar_gesvar AS GesvarFiglio, articoFiglio.ar_descr, articoFiglio.ar_desint, articoFiglio.ar_codiva, articoFiglio.ar_codivaa, " & _
                            "        articoFiglio.ar_contros, articoFiglio.ar_note, articoFiglio.ar_forn, articoFiglio.ar_famprod, articoFiglio.ar_perqta, " & _
                            "        articoFiglio.ar_stainv, articoFiglio.ar_consmrp, articoFiglio.ar_pesoca, articoFiglio.ar_gesfasi, " & _
                            "        distbas_1.db_fantasma AS FiglioFantasma, distbas_1.db_verscorr AS xx_versdb, articoFiglio.ar_makebuy AS MakeBuyFiglio "
                    Else
                        ' Without phases no UNION ALL is appended, so movdis.* can be used; the
                        ' columns returned then follow the table's own definition and order.
                        strSQL = " SELECT distbas.db_fascialiv, movdis.*, articoPadre.ar_tipoopz AS TipoOpzPadre, " & _
                           "       articoPadre.ar_rrfence AS RRFence, articoPadre.ar_fcorrlt AS Fcorrlt, " & _
                           "       articoFiglio.ar_tipoopz AS TipoOpzFiglio, articoFiglio.ar_unmis, " & _
                           "       articoFiglio.ar_descr, articoFiglio.ar_desint, articoFiglio.ar_codiva, articoFiglio.ar_codivaa, " & _
                           "       articoFiglio.ar_contros, articoFiglio.ar_note, articoFiglio.ar_forn, " & _
                           "       articoFiglio.ar_famprod, articoFiglio.ar_perqta, articoFiglio.ar_stainv, articoFiglio.ar_consmrp, " & _
                           "       articoFiglio.ar_pesoca,distbas_1.db_fantasma AS FiglioFantasma, " & _
                           "       distbas_1.db_verscorr AS xx_versdb, articoPadre.ar_gesvar AS GesvarPadre, articoFiglio.ar_codtagl as TaglieColoriFiglio,  " & _
                           "       articoFiglio.ar_gesfasi as ar_gesfasi"
                    End If
                Else
                    ' Zoom use starts with two distbas columns, followed by the movdis part chosen
                    ' by phase management.
                    strSQL = "SELECT distbas.db_fascialiv, distbas.db_fantasma,"
                    If bGestFase Then
                        ' Same explicit movdis list as the phased document query, for the same
                        ' column-matching reason with the appended phase row.
                        strSQL = strSQL & " md_coddb, md_riga, md_codfigli, md_unmis, md_quant, md_ump, md_quantump, md_tipofigl, md_sfrido, md_sottopr, md_perpz, " & _
                           " md_note, md_formula, md_dtinval, md_dtfival, md_proven, md_codmaga, md_ultmaga, md_commeca, md_filtart, md_filtart2, " & _
                           " md_perpian, md_perpian2, md_ritardo, md_faseiniz, md_coclie, md_lottoin, md_lottofi, md_misura1, md_misura2, md_misura3, " & _
                           " md_interr, md_fasefigli, md_tctipo, md_usaversp, md_codposi, "
                    Else
                        ' movdis.* is used only when bGestFase is False, the case in which no
                        ' UNION ALL branch has to line up with this list.
                        strSQL = strSQL & " movdis.*,"
                    End If
                    ' MakeBuyFiglio takes the artfasi value when one is present, otherwise the
                    ' article's; TipRiga is 'M' for rows read from movdis, while the appended
                    ' phase row carries 'C'.
                    strSQL = strSQL & " articoPadre.ar_tipoopz AS TipoOpzPadre, articoPadre.ar_rrfence AS RRFence, articoPadre.ar_fcorrlt AS FCorrlt, " & _
                           " articoPadre.ar_gesvar AS GesvarPadre, articoFiglio.ar_tipoopz AS TipoOpzFiglio, articoFiglio.ar_codtagl as TaglieColoriFiglio, " & _
                           " articoFiglio.ar_unmis, articoFiglio.ar_gesvar AS GesvarFiglio, articoFiglio.ar_tipo, distbas_1.db_fantasma AS FiglioFantasma, " & _
                           " distbas_1.db_verscorr as xx_versdb, articoPadre.ar_gescomm AS GescommPadre, articoFiglio.ar_gesfasi AS GesfasiFiglio, " & _
                           " CASE WHEN artfasi.af_makebuy Is NULL THEN articoFiglio.ar_makebuy ELSE artfasi.af_makebuy END As MakeBuyFiglio, 'M' AS TipRiga"
                End If
                ' per dibavuoti uguale a quella del figlio ricostruita in entrambi i cassi ----------------------------------
                strSQL = strSQL & strFieldsArVuoti

                ' Children are the movdis rows of the distinta named by the parent's
                ' ar_hhcoddbvuotiforn. distbas_1, the child's own distinta, supplies
                ' FiglioFantasma and xx_versdb; artfasi, tabcicl and distbas_1 are LEFT joins, so
                ' children without a phase record, cycle or distinta still appear, with NULLs in
                ' those columns.
                strSQL = strSQL & " FROM distbas " & _
                    "  INNER JOIN movdis ON distbas.codditt = movdis.codditt AND " & _
                    "distbas.db_coddb = movdis.md_coddb " & _
                    "  INNER JOIN artico AS articoFiglio ON movdis.codditt = articoFiglio.codditt AND " & _
                    "movdis.md_codfigli = articoFiglio.ar_codart " & _
                    "   LEFT JOIN artfasi ON movdis.codditt = artfasi.codditt AND " & _
                    "movdis.md_codfigli = artfasi.af_codart AND movdis.md_fasefigli = artfasi.af_fase " & _
                 "   LEFT JOIN tabcicl ON articoFiglio.codditt = tabcicl.codditt AND articoFiglio.ar_codcicl = tabcicl.tb_codcicl " & _
                    "  INNER JOIN artico As articoPadre On distbas.codditt = articoPadre.codditt And " & _
                    "distbas.db_coddb = articoPadre.ar_hhcoddbvuotiforn " & _
                    "   LEFT JOIN distbas As distbas_1 On articoFiglio.codditt = distbas_1.codditt And " & _
                    "articoFiglio.ar_coddb = distbas_1.db_coddb " & _
                    " WHERE articoPadre.codditt = " & CStrSQL(strDitta) & _
                    "   And articoPadre.ar_codart = " & CStrSQL(strCodart)

                ' With phases only rows starting at phase nFase are kept; nFase is concatenated as
                ' a number and is also reported as md_faseiniz of the appended phase row.
                If bGestFase Then  'GESTIONE CICLI ESTERNI
                    strSQL = strSQL & " And movdis.md_faseiniz = " & nFase

                    ' CicliEsterni is asked per company; when it is True a row must also belong to
                    ' cycle strCiclo or carry a blank cycle code, and the same answer later
                    ' decides which form of the phase row is appended.
                    If oApp.oGvar.CicliEsterni(strDitta) Then
                        strSQL = strSQL & " And (movdis.md_codcicl = " & CStrSQL(strCiclo) & " OR movdis.md_codcicl = ' ')"
                    End If
                End If

                ' A non-blank parent size description limits rows to size index 0 or the parent's
                ' index; with nIndiceTagliaPadr 3 the clause reads md_tcindtagl In (0 , 3).
                If strDescrTagliaPadr.Trim() <> "" Then
                    strSQL = strSQL & " And movdis.md_tcindtagl In (0 , " & nIndiceTagliaPadr & ")"

                End If

                ' Rows with provenance 'U' are dropped when bEscludiFornitoDaTerz is set.
                If bEscludiFornitoDaTerz Then
                    strSQL = strSQL & " And movdis.md_proven <> 'U'"
                End If

                ' Children whose article has ar_consmrp 'N' are dropped when bEscludiNoMRPDIBA is
                ' set.
                If bEscludiNoMRPDIBA Then
                    strSQL = strSQL & " And articoFiglio.ar_consmrp <> 'N'"
                End If

                ' The validity helper gets strVersDb and False here, against strVersCiclo and True
                ' in the cicli branches; its fragment is concatenated straight after the previous
                ' condition.
                If bNoFiltroValidita = False Then
                    strSQL = strSQL & TrattaDb_GeneraFiltroValidita(strVersDb, dtDatValConv, False, strDitta)
                End If

                ' The parent filter is likewise built with False here and with True for the cicli
                ' branches.
                If bUsaFiltroPadre Then
                    strSQL = strSQL & TrattaDb_GeneraFiltroPadre(strCodart, strCodRoot, strTipoRoot, False)
                End If


                ' Customer rule: with no customer only generic rows (md_coclie 0) are kept. With
                ' customer 42, rows for 42 count only if md_tipofigl is set and generic rows only
                ' if md_tipofigl is NULL, so a generic row that has a md_tipofigl value is left
                ' out whether or not a row for 42 exists.
                If lCodclie = 0 Then
                    strSQL = strSQL & " AND md_coclie = 0"
                Else
                    strSQL = strSQL & " AND ((md_coclie = " & lCodclie & " AND md_tipofigl IS NOT Null)" & _
                                       " OR (md_coclie = 0 AND md_tipofigl IS NULL))"
                End If

                ' Commessa rule, applied only when bUsaFiltroCommessa is set: commessa 0 keeps
                ' only generic rows; a given commessa uses the three-way clause below.
                If bUsaFiltroCommessa Then
                    If lCommeca = 0 Then
                        strSQL = strSQL & " AND md_commeca = 0 "
                    Else
                        ' Rows of the commessa need md_tipofigl, generic rows with NULL
                        ' md_tipofigl stay, and a generic row with a md_tipofigl stays only if
                        ' distinta strCoddb has no row for this commessa with the same
                        ' md_tipofigl. For commessa 7, a generic row of type 'A' disappears when
                        ' strCoddb holds a commessa-7 row of type 'A'. The subquery reads
                        ' strCoddb, the parameter, not the distinta reached through
                        ' ar_hhcoddbvuotiforn.
                        strSQL = strSQL & " AND ((md_commeca = " & lCommeca & " AND md_tipofigl IS NOT NULL) " & _
                                          "  OR (md_commeca = 0 AND md_tipofigl IS NULL) " & _
                                          "  OR (md_commeca = 0 AND md_tipofigl NOT IN (SELECT md_tipofigl FROM movdis " & _
                                           "                                              WHERE movdis.codditt = " & CStrSQL(strDitta) & _
                                           "                                               AND movdis.md_coddb = " & CStrSQL(strCoddb) & _
                                           "                                               AND movdis.md_commeca = " & lCommeca

                        ' The subquery gets the same validity filter, so only commessa rows valid
                        ' at dtDatValConv can hide a generic row.
                        If bNoFiltroValidita = False Then
                            strSQL = strSQL & (TrattaDb_GeneraFiltroValidita(strVersDb, dtDatValConv, False, strDitta))
                        End If

                        ' Lot bounds apply inside the subquery only for zoom calls: with lLotto 5
                        ' a commessa row counts when md_lottoin <= 5 and md_lottofi >= 5.
                        If bDbDoc = False Then
                            strSQL = strSQL & " AND movdis.md_lottoin <= " & lLotto & " And movdis.md_lottofi >= " & lLotto
                        End If

                        ' Closes the NOT IN subquery, the third OR group and the outer AND group
                        ' opened above; any edit to the clause must keep these three parentheses
                        ' balanced.
                        strSQL = strSQL & ")))"
                    End If
                End If

                ' The phase row comes in two forms: without external cycles cicli is reached
                ' through the parent's own ar_coddb, with them through strCiclo. In both forms
                ' nothing is appended when bGestFase is False or the previous phase is -1.
                If oApp.oGvar.CicliEsterni(strDitta) = False Then
                    '--- GESTIONE CICLI ESTERNI
                    'concatena figli di fase alla distinta

                    If bGestFase Then
                        If nFaseCicloPadre <> -1 Then

                            ' UNION ALL keeps duplicates and requires this branch to return as
                            ' many columns as the movdis SELECT above, in matching order, so a
                            ' column added to one list must be added to the other.
                            strSQL = strSQL + " UNION ALL "
                            If bDbDoc Then
                                ' Document form of the phase row: the parent article itself is
                                ' presented as a child with quantity 1, phase and dates from
                                ' cicli, md_tctipo 'F', and provenance and warehouses taken from
                                ' the cycle's dd_terzista, dd_magcent and dd_magtran.
                                strSQL = strSQL & "SELECT TOP 1 distbas.db_fascialiv, cicli.dd_coddb AS md_coddb, cicli.dd_riga AS md_riga, artico.ar_codart AS md_codfigli, " & _
                                                  "             artico.ar_unmis AS md_unmis, 1 AS md_quant, artico.ar_unmis AS md_ump, 1 AS md_quantump, Null AS md_tipofigl, " & _
                                                  "             0 AS mf_sfrido, 'N' AS md_sottopr, 1 AS md_perpz, Null AS md_note, Null AS md_formula, cicli.dd_dtinval AS md_dtinval, " & _
                                                  "             cicli.dd_dtfival AS md_dtfival, cicli.dd_terzista AS md_proven, cicli.dd_magcent AS md_codmaga, " & _
                                                  "             cicli.dd_magtran AS md_ultmaga, cicli.dd_commeca AS md_commeca, cicli.dd_filtart AS md_filtart, " & _
                                                  "             cicli.dd_filtart2 AS md_filtart2, 1 AS md_perpian, 1 AS md_perpian2, 0 AS md_ritardo, " & _
                                                  "         " & nFase & " AS md_faseiniz, 0 AS md_coclie, 0 As md_lottoin, 0 AS md_lottofi, 0 AS md_misura1, 0 AS md_misura2, " & _
                                                  "             0 AS md_misura3, 'N' AS md_interr, cicli.dd_fase AS md_fasefigli, 'F' AS md_tctipo, 'S' AS md_usaversp, ' ' AS md_codposi, artico.ar_tipoopz AS TipoOpzPadre, " & _
                                                  "             artico.ar_rrfence AS RRFence, artico.ar_fcorrlt AS FCorrlt, artico.ar_gesvar AS GesvarPadre, artico.ar_tipoopz AS TipoOpzFiglio, " & _
                                                  "             artico.ar_codtagl AS TaglieColoriFiglio, artico.ar_unmis, artico.ar_gesvar AS GesvarFiglio, artico.ar_descr, " & _
                                                  "             artico.ar_desint, artico.ar_codiva, artico.ar_codivaa, artico.ar_contros, artico.ar_note, artico.ar_forn, artico.ar_famprod, " & _
                                                  "             artico.ar_perqta, artico.ar_stainv, artico.ar_consmrp, artico.ar_pesoca, artico.ar_gesfasi, distbas.db_fantasma AS FiglioFantasma, distbas.db_verscorr as xx_versdb, " & _
                                                  "             ' ' AS MakeBuyFiglio"
                            Else
                                ' Zoom form of the same row, adding db_fantasma, GescommPadre and
                                ' TipRiga 'C'; MakeBuyFiglio comes from the artfasi row joined
                                ' below, or a blank when there is none.
                                strSQL = strSQL & "SELECT TOP 1 distbas.db_fascialiv, distbas.db_fantasma, cicli.dd_coddb AS md_coddb, cicli.dd_riga AS md_riga, " & _
                                                  "             artico.ar_codart AS md_codfigli, artico.ar_unmis AS md_unmis, 1 AS md_quant, artico.ar_unmis AS md_ump, 1 AS md_quantump, " & _
                                                  "             Null AS md_tipofigl, 0 AS mf_sfrido, 'N' AS md_sottopr, 1 AS md_perpz, Null AS md_note, Null AS md_formula, " & _
                                                  "             cicli.dd_dtinval AS md_dtinval, cicli.dd_dtfival AS md_dtfival, cicli.dd_terzista AS md_proven, cicli.dd_magcent AS md_codmaga, " & _
                                                  "             cicli.dd_magtran AS md_ultmaga, cicli.dd_commeca AS md_commeca, cicli.dd_filtart AS md_filtart, cicli.dd_filtart2 AS md_filtart2, " & _
                                                  "             1 AS md_perpian, 1 AS md_perpian2, 0 AS md_ritardo, " & nFase & " AS md_faseiniz, 0 AS md_coclie, 0 As md_lottoin, 0 AS md_lottofi, " & _
                                                  "             0 AS md_misura1, 0 AS md_misura2, 0 AS md_misura3, 'N' AS md_interr, cicli.dd_fase AS md_fasefigli, 'F' as md_tctipo, 'S' AS md_usaversp, ' ' AS md_codposi, " & _
                                                  "             artico.ar_tipoopz AS TipoOpzPadre, artico.ar_rrfence AS RRFence, artico.ar_fcorrlt AS FCorrlt, artico.ar_gesvar AS GesvarPadre, " & _
                                                  "             artico.ar_tipoopz AS TipoOpzFiglio, artico.ar_codtagl AS TaglieColoriFiglio, artico.ar_unmis, artico.ar_gesvar AS GesvarFiglio, " & _
                                                  "             artico.ar_tipo, distbas.db_fantasma AS FiglioFantasma, distbas.db_verscorr as xx_versdb, artico.ar_gescomm AS GescommPadre, artico.ar_gesfasi AS GesfasiFiglio, " & _
                                                  "             CASE WHEN artfasi.af_makebuy IS NULL THEN ' ' ELSE artfasi.af_makebuy END As MakeBuyFiglio, 'C' AS TipRiga"
                            End If
                            ' Replace retargets the shared extra columns from the child alias to
                            ' artico, the parent row of this branch; the tabcicl and artfasi
                            ' references inside them resolve to this branch's own joins.
                            strSQL = strSQL & strFieldsArVuoti.Replace("articoFiglio.", "artico.")

                            ' Candidates are the cicli rows of the parent's ar_coddb at phase
                            ' nFaseCicloPadre; TOP 1 keeps only one of them even when several
                            ' match the filters.
                            strSQL = strSQL & " FROM cicli " & _
                                              "  INNER JOIN artico ON cicli.codditt = artico.codditt AND " & _
                                              "cicli.dd_coddb = artico.ar_coddb " & _
                                              "   LEFT JOIN tabcicl ON artico.codditt = tabcicl.codditt AND artico.ar_codcicl = tabcicl.tb_codcicl " & _
                                              "  INNER JOIN distbas ON distbas.codditt = cicli.codditt AND " & _
                                              "distbas.db_coddb = cicli.dd_coddb " & _
                                              "   LEFT JOIN artfasi ON cicli.codditt = artfasi.codditt AND " & _
                                              "cicli.dd_coddb = artfasi.af_codart AND cicli.dd_fase = artfasi.af_fase " & _
                                              "WHERE artico.codditt = " & CStrSQL(strDitta) & _
                                              "   AND artico.ar_codart = " & CStrSQL(strCodart) & _
                                              "   AND cicli.dd_fase = " & nFaseCicloPadre

                            'GESTIONE CICLI ESTERNI
                            'vedi gestione validita`
                            If bNoFiltroValidita = False Then
                                ' The validity helper gets the cycle version strVersCiclo and True
                                ' here, instead of strVersDb and False used for the movdis rows.
                                strSQL = strSQL & TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta)
                            End If

                            ' aggiunge filtro padre per la packaging
                            If bUsaFiltroPadre Then
                                ' The parent filter is built with True for the cicli rows.
                                strSQL = strSQL + TrattaDb_GeneraFiltroPadre(strCodart, strCodRoot, strTipoRoot, True)
                            End If


                            ' Customer rule for cycles: without a customer only generic phases
                            ' remain. With customer 42, rows of 42 are kept, and a generic row
                            ' only for phases that cycle strCiclo has no row for 42; a
                            ' customer-specific phase 20 thus hides the generic phase 20.
                            If lCodclie = 0 Then
                                strSQL = strSQL & " AND cicli.dd_coclie = 0 "
                            Else
                                strSQL = strSQL & " AND (cicli.dd_coclie = " & lCodclie & "  OR (cicli.dd_coclie = 0 AND cicli.dd_fase NOT IN (SELECT dd_fase FROM cicli " & _
                                                                                                                         "                                                     WHERE cicli.codditt = " & CStrSQL(strDitta) & _
                                                                                                                          "                                                       AND dd_coddb = " & CStrSQL(strCiclo) & _
                                                                                                                           "                                                       AND dd_coclie = " & lCodclie

                                ' Only customer rows valid at dtDatValConv can hide a generic
                                ' phase.
                                If bNoFiltroValidita = False Then
                                    strSQL = strSQL & (TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta))
                                End If
                                ' Closes the NOT IN subquery, the generic-phase group and the
                                ' outer group.
                                strSQL = strSQL & "))) "
                            End If

                            ' Commessa rule for cycles mirrors the customer rule: commessa 0 keeps
                            ' generic phases only, a given commessa keeps its own phases plus the
                            ' generic ones it does not redefine in strCiclo.
                            If bUsaFiltroCommessa Then
                                If lCommeca = 0 Then
                                    strSQL = strSQL & " AND cicli.dd_commeca = 0 "
                                Else
                                    strSQL = strSQL & " AND (cicli.dd_commeca = " & lCommeca & "  OR (cicli.dd_commeca = 0 AND cicli.dd_fase NOT IN (SELECT dd_fase FROM cicli " & _
                                                                                                                             "                                                      WHERE cicli.codditt = " & CStrSQL(strDitta) & _
                                                                                                                              "                                                        AND dd_coddb = " & CStrSQL(strCiclo) & _
                                                                                                                               "                                                        AND dd_commeca = " & lCommeca

                                    ' The same validity filter limits which commessa phases can
                                    ' hide a generic one.
                                    If bNoFiltroValidita = False Then
                                        strSQL = strSQL & (TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta))
                                    End If
                                    ' Closes the three parentheses of the commessa clause.
                                    strSQL = strSQL & "))) "
                                End If
                            End If
                        End If
                    End If
                ElseIf bGestFase Then
                    'concatena figli di fase alla distinta

                    If nFaseCicloPadre <> -1 Then
                        ' External-cycle form of the phase row; the same column count and order
                        ' rule with the movdis SELECT applies.
                        strSQL = strSQL + " UNION ALL "

                        If bDbDoc Then

                            ' Same column list as the document form without external cycles; only
                            ' the FROM and WHERE parts below differ.
                            strSQL = strSQL & "SELECT TOP 1 distbas.db_fascialiv, cicli.dd_coddb AS md_coddb, cicli.dd_riga AS md_riga, artico.ar_codart AS md_codfigli, " & _
                                          "             artico.ar_unmis AS md_unmis, 1 AS md_quant, artico.ar_unmis AS md_ump, 1 AS md_quantump, Null AS md_tipofigl, " & _
                                          "             0 AS mf_sfrido, 'N' AS md_sottopr, 1 AS md_perpz, Null AS md_note, Null AS md_formula, cicli.dd_dtinval AS md_dtinval, " & _
                                          "             cicli.dd_dtfival AS md_dtfival, cicli.dd_terzista AS md_proven, cicli.dd_magcent AS md_codmaga, " & _
                                          "             cicli.dd_magtran AS md_ultmaga, cicli.dd_commeca AS md_commeca, cicli.dd_filtart AS md_filtart, " & _
                                          "             cicli.dd_filtart2 AS md_filtart2, 1 AS md_perpian, 1 AS md_perpian2, 0 AS md_ritardo, " & _
                                          "         " & nFase & " AS md_faseiniz, 0 AS md_coclie, 0 As md_lottoin, 0 AS md_lottofi, 0 AS md_misura1, 0 AS md_misura2, " & _
                                          "             0 AS md_misura3, 'N' AS md_interr, cicli.dd_fase AS md_fasefigli, 'F' AS md_tctipo, 'S' AS md_usaversp, ' ' AS md_codposi, artico.ar_tipoopz AS TipoOpzPadre, " & _
                                          "             artico.ar_rrfence AS RRFence, artico.ar_fcorrlt AS FCorrlt, artico.ar_gesvar AS GesvarPadre, artico.ar_tipoopz AS TipoOpzFiglio, " & _
                                          "             artico.ar_codtagl AS TaglieColoriFiglio, artico.ar_unmis, artico.ar_gesvar AS GesvarFiglio, artico.ar_descr, " & _
                                          "             artico.ar_desint, artico.ar_codiva, artico.ar_codivaa, artico.ar_contros, artico.ar_note, artico.ar_forn, artico.ar_famprod, " & _
                                          "             artico.ar_perqta, artico.ar_stainv, artico.ar_consmrp, artico.ar_pesoca, artico.ar_gesfasi, distbas.db_fantasma AS FiglioFantasma, distbas.db_verscorr as xx_versdb, " & _
                                          "             ' ' AS MakeBuyFiglio"

                        Else

                            ' Same column list as the zoom form without external cycles, ending
                            ' with TipRiga 'C'.
                            strSQL = strSQL & "SELECT TOP 1 distbas.db_fascialiv, distbas.db_fantasma, cicli.dd_coddb AS md_coddb, cicli.dd_riga AS md_riga, " & _
                                          "             artico.ar_codart AS md_codfigli, artico.ar_unmis AS md_unmis, 1 AS md_quant, artico.ar_unmis AS md_ump, 1 AS md_quantump, " & _
                                          "             Null AS md_tipofigl, 0 AS mf_sfrido, 'N' AS md_sottopr, 1 AS md_perpz, Null AS md_note, Null AS md_formula, " & _
                                          "             cicli.dd_dtinval AS md_dtinval, cicli.dd_dtfival AS md_dtfival, cicli.dd_terzista AS md_proven, cicli.dd_magcent AS md_codmaga, " & _
                                          "             cicli.dd_magtran AS md_ultmaga, cicli.dd_commeca AS md_commeca, cicli.dd_filtart AS md_filtart, cicli.dd_filtart2 AS md_filtart2, " & _
                                          "             1 AS md_perpian, 1 AS md_perpian2, 0 AS md_ritardo, " & nFase & " AS md_faseiniz, 0 AS md_coclie, 0 As md_lottoin, 0 AS md_lottofi, " & _
                                          "             0 AS md_misura1, 0 AS md_misura2, 0 AS md_misura3, 'N' AS md_interr, cicli.dd_fase AS md_fasefigli, 'F' as md_tctipo, 'S' AS md_usaversp, ' ' AS md_codposi, " & _
                                          "             artico.ar_tipoopz AS TipoOpzPadre, artico.ar_rrfence AS RRFence, artico.ar_fcorrlt AS FCorrlt, artico.ar_gesvar AS GesvarPadre, " & _
                                          "             artico.ar_tipoopz AS TipoOpzFiglio, artico.ar_codtagl AS TaglieColoriFiglio, artico.ar_unmis, artico.ar_gesvar AS GesvarFiglio, " & _
                                          "             artico.ar_tipo, distbas.db_fantasma AS FiglioFantasma, distbas.db_verscorr as xx_versdb, artico.ar_gescomm AS GescommPadre, artico.ar_gesfasi AS GesfasiFiglio, " & _
                                          "             CASE WHEN artfasi.af_makebuy IS NULL THEN ' ' ELSE artfasi.af_makebuy END As MakeBuyFiglio, 'C' AS TipRiga"

                        End If
                        strSQL = strSQL & strFieldsArVuoti.Replace("articoFiglio.", "artico.")
                        ' Here artico is fixed to strCodart in the join, cicli is limited to
                        ' strCiclo at the previous phase, tabcicl is matched on the cycle code,
                        ' and artfasi on the parent code at that phase, so MakeBuyFiglio reflects
                        ' the parent's setting for that phase.
                        strSQL = strSQL & " FROM cicli " & _
                                        "  INNER JOIN artico ON cicli.codditt = artico.codditt AND " & CStrSQL(strCodart) & " = artico.ar_codart " & _
                                        "  LEFT JOIN tabcicl ON cicli.codditt = tabcicl.codditt AND " & _
                                                                "cicli.dd_coddb = tabcicl.tb_codcicl " & _
                                        "  INNER JOIN distbas ON " & _
                                            "distbas.codditt = artico.codditt AND " & _
                                            "distbas.db_coddb = artico.ar_coddb " & _
                                       "  LEFT JOIN artfasi ON " & _
                                            "artico.codditt = artfasi.codditt" & _
                                            " AND artico.ar_codart = artfasi.af_codart" & _
                                            " AND " & nFaseCicloPadre & " = artfasi.af_fase" & _
                                        "  WHERE artico.codditt = " & CStrSQL(strDitta) & _
                                            "  AND artico.ar_codart = " & CStrSQL(strCodart) & _
                                            "  AND cicli.dd_coddb = " & CStrSQL(strCiclo) & _
                                            "  AND cicli.dd_fase = " & nFaseCicloPadre

                        'GESTIONE CICLI ESTERNI
                        'vedi gestione validita`
                        If bNoFiltroValidita = False Then
                            ' Validity of the cycle rows uses strVersCiclo with True, as in the
                            ' other form.
                            strSQL = strSQL & TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta)
                        End If

                        ' aggiunge filtro padre per la packaging
                        If bUsaFiltroPadre Then
                            ' The parent filter is built with True for the cicli rows.
                            strSQL = strSQL + TrattaDb_GeneraFiltroPadre(strCodart, strCodRoot, strTipoRoot, True)
                        End If

                        'GESTIONE CICLI ESTERNI
                        If lCodclie = 0 Then
                            strSQL = strSQL & " AND cicli.dd_coclie = 0 "
                        Else
                            ' With a customer, the same rule as the other form: the customer's
                            ' phases plus the generic phases that cycle strCiclo does not redefine
                            ' for that customer.
                            strSQL = strSQL & " AND (cicli.dd_coclie = " & lCodclie & "  OR (cicli.dd_coclie = 0 AND cicli.dd_fase NOT IN (SELECT dd_fase FROM cicli " & _
                                                                                                                     "                                                     WHERE cicli.codditt = " & CStrSQL(strDitta) & _
                                                                                                                      "                                                       AND dd_coddb = " & CStrSQL(strCiclo) & _
                                                                                                                       "                                                       AND dd_coclie = " & lCodclie

                            If bNoFiltroValidita = False Then
                                strSQL = strSQL & (TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta))
                            End If
                            ' Closes the subquery, the generic-phase group and the outer group.
                            strSQL = strSQL & "))) "
                        End If

                        If bUsaFiltroCommessa Then
                            If lCommeca = 0 Then
                                strSQL = strSQL & " AND cicli.dd_commeca = 0 "
                            Else
                                ' With a commessa, its own phases plus the generic ones that
                                ' strCiclo does not redefine for it, judged on valid rows when the
                                ' validity filter is on.
                                strSQL = strSQL & " AND (cicli.dd_commeca = " & lCommeca & "  OR (cicli.dd_commeca = 0 AND cicli.dd_fase NOT IN (SELECT dd_fase FROM cicli " & _
                                                                                                                         "                                                      WHERE cicli.codditt = " & CStrSQL(strDitta) & _
                                                                                                                          "                                                        AND dd_coddb = " & CStrSQL(strCiclo) & _
                                                                                                                           "                                                        AND dd_commeca = " & lCommeca

                                If bNoFiltroValidita = False Then
                                    strSQL = strSQL & (TrattaDb_GeneraFiltroValidita(strVersCiclo, dtDatValConv, True, strDitta))
                                End If
                                ' Closes the three parentheses of the commessa clause.
                                strSQL = strSQL & "))) "
                            End If
                        End If
                    End If

                End If
            End If

            ' The ORDER BY is added last, so when a UNION ALL is present it sorts the combined
            ' rows, phase row included: 0 sorts by md_riga, 1 by md_tipofigl, 2 by md_codfigli,
            ' and any other value adds no ORDER BY and leaves the order to the database.
            Select Case nSortTipoFiglio
                Case 0
                    strSQL = strSQL & " ORDER BY md_riga"
                Case 1
                    strSQL = strSQL & " ORDER BY md_tipofigl"
                Case 2
                    strSQL = strSQL & " ORDER BY md_codfigli"
            End Select

            ' OpenRecordset runs the finished text against CLE__APP.DBTIPO.DBAZI and its table
            ' replaces the caller's. The correction call that follows gets the same arguments; a
            ' False result from it ends the method with False before the provenance loop runs.
            dttMovdis = Me.OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
            'per sistemare il controllo dei figli di fase senza mag ultmag 


            If TrattaDb_TrovaFigli_CorreggiMagUltmag(strDitta, dttMovdis, strTipoArtConf, _
                           strCodart, strCodRoot, strGesvarPadr, _
                           bNoFiltroValidita, bUsaFiltroPadre, _
                           strTipoRoot, dtDatValConv, nSortTipoFiglio, _
                           bEscludiFornitoDaTerz, lCodclie, lLotto, _
                           bUsaFiltroCommessa, lCommeca, strDescrTagliaPadr, _
                           nIndiceTagliaPadr, bGestFase, nFase, bDbDoc, _
                           strCoddb, strVersDb, strCiclo, strVersCiclo) = False Then Return False

            ' Correzione magazzino terzista
            For Each oRow As DataRow In dttMovdis.Rows
                ' Only rows with provenance 'I' or 'E' and a warehouse code above 0 trigger a
                ' TABMAGA lookup; rows with warehouse 0 or any other provenance keep their value.
                If (NTSCStr(oRow("md_proven")) = "I" Or NTSCStr(oRow("md_proven")) = "E") And NTSCInt(oRow("md_codmaga")) > 0 Then
                    ' ValCodiceDb must succeed and return at least one row before tb_flclavo is
                    ' read; a failed or empty lookup leaves the row unchanged.
                    If ValCodiceDb(NTSCStr(oRow("md_codmaga")), strDitta, "TABMAGA", "N", "", dttTabmaga, "", "", "") = True Then
                        If dttTabmaga.Rows.Count > 0 Then
                            ' A warehouse whose tb_flclavo is 'C' turns the row's provenance into
                            ' 'C'; the change affects only the in-memory row, as nothing here
                            ' writes it back to the database.
                            If NTSCStr(dttTabmaga.Rows(0).Item("tb_flclavo")) = "C" Then
                                oRow("md_proven") = "C"
                            End If
                        End If
                    End If
                End If
            Next


            ' AcceptChanges marks the provenance edits as unchanged, so callers that check
            ' RowState or GetChanges see no modified rows from this correction.
            dttMovdis.AcceptChanges()
            Return True

        Catch ex As Exception
            ' GestErr handles the exception; the function then reaches End Function without a
            ' Return, so it yields False, and dttMovdis keeps whatever was assigned before the
            ' failure.
            GestErr(ex, Me, "")
        End Try
    End Function

End Class
