' Declares public WithEvents fields for the FRM15CONF form's text boxes, labels, check box and
' grid, as one part of a partial class that inherits FRM__CHIL. Because they are WithEvents,
' methods of this class with Handles clauses can respond to their events once each field is
' assigned.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Imports metaGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports metaDB

Partial Public Class FRM15CONF
    Inherits FRM__CHIL

#Region " TextBox Bein Associated NTSTextBoxBeinID"

    ''' <summary>
    ''' One string box followed by four numeric boxes, all sharing the edXx_ prefix.
    ''' </summary>
    Public WithEvents edXx_articolosupero As NTSTextBoxStr
    Public WithEvents edXx_superoammesso As NTSTextBoxNum
    Public WithEvents edXx_residuo As NTSTextBoxNum
    Public WithEvents edXx_consegnato As NTSTextBoxNum
    Public WithEvents edXx_disponibile As NTSTextBoxNum
#End Region
#Region " Label"

    ''' <summary>
    ''' Six labels, but only five matching boxes. lbArticoloprincipale has no box with a matching
    ''' name among these fields.
    ''' </summary>
    Public WithEvents lbArticoloprincipale As NTSLabel
    Public WithEvents lbArticolosupero As NTSLabel
    Public WithEvents lbSuperoammesso As NTSLabel
    Public WithEvents lbResiduo As NTSLabel
    Public WithEvents lbConsegnato As NTSLabel
    Public WithEvents lbDisponibile As NTSLabel

#End Region
#Region " edcu_note Associated NTSTextBoxStr"
    Public WithEvents edcu_note As NTSTextBoxStr
#End Region
#Region " ckcu_flagcontolavoro Associated NTSCheckBox"
    Public WithEvents ckcu_flagcontolavoro As NTSCheckBox
#End Region
#Region " edPesoBilancia Associated NTSTextBoxNum"
    Public WithEvents edPesoBilancia As NTSTextBoxNum
#End Region

#Region " grSocio Associated NTSGrid"
    ''' <summary>
    ''' These declarations do not attach the three columns to grvSocio, or grvSocio to grSocio.
    ''' </summary>
    Public WithEvents grSocio As NTSGrid
    Public WithEvents grvSocio As NTSGridView
    Public WithEvents gcodart As NTSGridColumn
    Public WithEvents gconferito As NTSGridColumn
    Public WithEvents gdisponibile As NTSGridColumn
#End Region
End Class
