' Declares one part of a child form derived from FRM__CHIL: three numeric total boxes with their
' labels, a select-all button, toolbar buttons and dock controls. All of these are declared
' WithEvents so that Handles clauses can bind to their events. The form also holds its data
' objects: a CLE15DICA instance, a DataSet, two BindingSources and a CLE__CLDP parameter object.
' Six integer settings are exposed through read-only properties, and Dispose releases the designer
' container before the base form cleans up.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE15DICA
Imports <xmlns:dcx="ntsdatacollectorbnds.xsd">

Partial Public Class FRM15DICA
    Inherits SytaVan.FRM__CHIL

    Public WithEvents edTotPesoLordo As SytaVan.NTSTextBoxNum
    Public WithEvents NtsLabel3 As SytaVan.NTSLabel
    Public WithEvents edTotPesonetto As SytaVan.NTSTextBoxNum
    Public WithEvents NtsLabel2 As SytaVan.NTSLabel
    Public WithEvents edTotColli As SytaVan.NTSTextBoxNum
    Public WithEvents NtsLabel1 As SytaVan.NTSLabel

    ''' <summary>
    ''' Moduli_P starts at 512 and the other five fields start at 0. Each field is paired with a
    ''' read-only property below, so outside code can read the value but not set it.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    Public WithEvents cmdSelezionaTutto As SytaVan.NTSButton

    Public oCleDica As CLE15DICA
    Public dsDica As DataSet
    ''' <summary>
    ''' Both BindingSources are created with their fields, so they already exist before any data
    ''' source is assigned to them.
    ''' </summary>
    Public dcDica As New BindingSource
    Public dcDicaSocio As New BindingSource
    Public oCallParams As CLE__CLDP

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApri As SytaVan.NTSBarButtonItem
    Friend WithEvents SolnonexBarManager1 As SytaVan.NTSBarManager

    ''' <summary>
    ''' The constructor body is empty, but Visual Basic still runs the base class's parameterless
    ''' constructor first.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, which is why it is checked. When disposing is
        ' False, as on finalizer calls, managed members are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
