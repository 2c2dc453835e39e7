' Gives the form read-only access to six integer module counts and declares, as form fields, the
' binding sources and data tables it works with.
Imports Bn__std
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Partial Public Class FRM15ANCO

#Region " Codice generato dalla Connected Windows Forms Designer "

#End Region

    ''DICHIARA VARIABILI MODULI 
    Private Moduli_P As Int32 = 512
    ''' <summary>
    ''' The other five counts start at zero, while the base count starts at 512; callers can read
    ''' them through the getters below but cannot set them.
    ''' </summary>
    Private ModuliExt_P As Int32 = 0
    Private ModuliSup_P As Int32 = 0
    Private ModuliSupExt_P As Int32 = 0
    Private ModuliPtn_P As Int32 = 0
    Private ModuliPtnExt_P As Int32 = 0
    ''' <summary>
    ''' Each property returns its backing field unchanged, with no computation or caching.
    ''' </summary>
    Public ReadOnly Property Moduli() As Int32
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Int32
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Int32
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Int32
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Int32
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Int32
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Each BindingSource is created with the form, so it exists, empty, before any data source is
    ''' assigned.
    ''' </summary>
    Dim dcAnco As New BindingSource     'ANAGRAFE COMUNE
    Dim dcVigneti As New BindingSource  'VITIGNI ASSOCIATI TITOLARE DI TERRENO 
    Dim dcTerreni As New BindingSource  'TERRENI TITOLARE 

    ''' <summary>
    ''' These tables start with no columns or rows until code fills them.
    ''' </summary>
    Dim dttQualitaUva As New DataTable
    Dim dttEsposizione As New DataTable
    Dim dttCarbonati As New DataTable
    Dim dttPh As New DataTable
    Dim dttTessitura As New DataTable


End Class
