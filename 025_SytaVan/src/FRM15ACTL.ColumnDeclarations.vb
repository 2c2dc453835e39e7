Imports System.Drawing
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports SytaVan.CLSMAGIC

Partial Public Class FRM15ACTL
    Inherits SytaVan.FRM__CHIL


#Region "Dichiarazione delle Colonne "

    ''' <summary>
    ''' Every column is declared WithEvents, so methods in any part of this partial class can attach
    ''' to its events with a Handles clause. Renaming a field or dropping WithEvents breaks those
    ''' clauses at compile time.
    ''' </summary>
    Public WithEvents ec_npqtadis As SytaVan.NTSGridColumn

    ''' <summary>
    ''' Until some code assigns an NTSGridColumn to it, the field holds Nothing, so reading any of
    ''' its properties before the column is set up throws a NullReferenceException.
    ''' </summary>
    Public WithEvents ec_npcoldis As SytaVan.NTSGridColumn

    Public WithEvents ec_npvaldis As SytaVan.NTSGridColumn

    Public WithEvents ec_npsalcon As SytaVan.NTSGridColumn

    Public WithEvents ec_nprcoleva As SytaVan.NTSGridColumn

    Public WithEvents ec_nprquaeva As SytaVan.NTSGridColumn

    Public WithEvents ec_nprflevas As SytaVan.NTSGridColumn

    Public WithEvents ec_nprvalore As SytaVan.NTSGridColumn

    ''' <summary>
    ''' The xxo_ fields are declared exactly like the ec_ ones. VB gives the prefix no meaning, so
    ''' any difference in behaviour comes from where the columns are set up, not from this
    ''' declaration.
    ''' </summary>
    Public WithEvents xxo_vallordo As SytaVan.NTSGridColumn

    ''' <summary>
    ''' Because the fields are Public, code outside the form can assign a different column to one of
    ''' them; with WithEvents, VB then unhooks the Handles-bound methods from the old column and
    ''' hooks them to the new one.
    ''' </summary>
    Public WithEvents ec_actipo As SytaVan.NTSGridColumn

    Public WithEvents ec_acanno As SytaVan.NTSGridColumn

    Public WithEvents ec_acserie As SytaVan.NTSGridColumn

    Public WithEvents ec_acnum As SytaVan.NTSGridColumn

    Public WithEvents ec_accodiva As SytaVan.NTSGridColumn

    ''' <summary>
    ''' The ec_ac and ec_cc groups share the tipo, anno, serie and num suffixes, but ec_ac ends with
    ''' accodiva and ec_cc ends with riga, so code that walks both groups cannot assume the same
    ''' fifth column.
    ''' </summary>
    Public WithEvents ec_cctipo As SytaVan.NTSGridColumn

    Public WithEvents ec_ccanno As SytaVan.NTSGridColumn

    Public WithEvents ec_ccserie As SytaVan.NTSGridColumn

    Public WithEvents ec_ccnum As SytaVan.NTSGridColumn

    Public WithEvents ec_ccriga As SytaVan.NTSGridColumn

    Public WithEvents xxo_valrigaic As SytaVan.NTSGridColumn

    Public WithEvents ec_flcom As SytaVan.NTSGridColumn

    Public WithEvents ec_flelab As SytaVan.NTSGridColumn

    Public WithEvents ec_valorev As SytaVan.NTSGridColumn

    ''' <summary>
    ''' ec_coddivi and xxo_coddivi are two unrelated objects, so a method whose Handles clause names
    ''' only one of them does not run for events on the other.
    ''' </summary>
    Public WithEvents ec_coddivi As SytaVan.NTSGridColumn

    Public WithEvents xxo_coddivi As SytaVan.NTSGridColumn

    ''' <summary>
    ''' The ec_cv group repeats the five suffixes of the ec_cc group (tipo, anno, serie, num, riga).
    ''' </summary>
    Public WithEvents ec_cvtipo As SytaVan.NTSGridColumn

    Public WithEvents ec_cvanno As SytaVan.NTSGridColumn

    Public WithEvents ec_cvserie As SytaVan.NTSGridColumn

    Public WithEvents ec_cvnum As SytaVan.NTSGridColumn

    Public WithEvents ec_cvriga As SytaVan.NTSGridColumn

    Public WithEvents xxo_codalt As SytaVan.NTSGridColumn

    ''' <summary>
    ''' The numbered series here and in ec_codrepr run from 1 to 6, while ec_flprov and the ec_prov
    ''' percdiff/valdiff pairs run only from 1 to 5, so a loop that serves several series cannot use
    ''' one upper bound for all of them.
    ''' </summary>
    Public WithEvents ec_flprzmod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc1mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc2mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc3mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc4mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc5mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flsc6mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flprov1mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flprov2mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flprov3mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flprov4mod As SytaVan.NTSGridColumn

    Public WithEvents ec_flprov5mod As SytaVan.NTSGridColumn

    ''' <summary>
    ''' These six fields are separate declarations, not an array, so code that picks one by its
    ''' number has to branch on that number.
    ''' </summary>
    Public WithEvents ec_codrepr1 As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr2 As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr3 As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr4 As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr5 As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr6 As SytaVan.NTSGridColumn

    ''' <summary>
    ''' The "out" agent fields are separate columns from ec_codrepr1 to ec_codrepr6. Each one needs
    ''' its own declaration and handlers.
    ''' </summary>
    Public WithEvents ec_codrepr1out As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr2out As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr3out As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr4out As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr5out As SytaVan.NTSGridColumn

    Public WithEvents ec_codrepr6out As SytaVan.NTSGridColumn

    Public WithEvents ec_tiporiga As SytaVan.NTSGridColumn

    ''' <summary>
    ''' There is a single sc percdiff/valdiff pair, while the prov pairs repeat for each number from
    ''' 1 to 5; each pair is one perc column and one val column.
    ''' </summary>
    Public WithEvents ec_scpercdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_scvaldiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov1percdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov1valdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov2percdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov2valdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov3percdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov3valdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov4percdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov4valdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov5percdiff As SytaVan.NTSGridColumn

    Public WithEvents ec_prov5valdiff As SytaVan.NTSGridColumn

    ''' <summary>
    ''' xxo_valoreiva, xxo_percricarico, xxo_percmargine and xxo_marginevalore are four consecutive
    ''' columns, and each one may be Nothing until it is set up.
    ''' </summary>
    Public WithEvents xxo_valoreiva As SytaVan.NTSGridColumn

    Public WithEvents xxo_percricarico As SytaVan.NTSGridColumn

    Public WithEvents xxo_percmargine As SytaVan.NTSGridColumn

    Public WithEvents xxo_marginevalore As SytaVan.NTSGridColumn

    ''' <summary>
    ''' ec_commeca2, ec_subcommeca2 and ec_ubicaz2 share the 2 suffix but are independent columns,
    ''' and ec_commeca2 has its own xxo_commeca2 counterpart.
    ''' </summary>
    Public WithEvents ec_commeca2 As SytaVan.NTSGridColumn

    Public WithEvents xxo_commeca2 As SytaVan.NTSGridColumn

    Public WithEvents ec_subcommeca2 As SytaVan.NTSGridColumn

    Public WithEvents ec_ubicaz2 As SytaVan.NTSGridColumn

    ''' <summary>
    ''' ec_disbas with ec_disbasvers and ec_ciclo with ec_ciclovers are each two separate columns,
    ''' so setting up or handling the base column leaves its vers column untouched.
    ''' </summary>
    Public WithEvents ec_disbas As SytaVan.NTSGridColumn

    Public WithEvents ec_disbasvers As SytaVan.NTSGridColumn

    Public WithEvents ec_ciclo As SytaVan.NTSGridColumn

    Public WithEvents ec_ciclovers As SytaVan.NTSGridColumn

    ''' <summary>
    ''' A column added after this one has to use the same Public WithEvents declaration before a
    ''' Handles clause in any part of the class can refer to it.
    ''' </summary>
    Public WithEvents ec_revdis As SytaVan.NTSGridColumn

#End Region

End Class
