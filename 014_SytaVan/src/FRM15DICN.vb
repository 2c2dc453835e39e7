' Sets up a child form that holds numeric entry boxes edNum22 to edNum40 and labels lbRagsoc01 to
' lbRagsoc40, and inherits its shared members from FRM__CHIL. Init is the entry point: it keeps
' the menu, application and call parameters, picks the current company, clears the document type,
' builds the controls and then locks the minimum size. InitializeComponent must run before
' MinimumSize is set so that the designed size is the one captured.
#Region "Imports"
Imports System.Data.OleDb

#End Region

Partial Public Class FRM15DICN
  Inherits FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

  ''' <summary>
  ''' Declared WithEvents so that event handlers can bind to these numeric boxes through Handles
  ''' clauses.
  ''' </summary>
  Public WithEvents edNum22 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum23 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum24 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum25 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum26 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum27 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum28 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum29 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum30 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum31 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum32 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum33 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum34 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum35 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum36 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum37 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum38 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum39 As SytaVan.NTSTextBoxNum
  Public WithEvents edNum40 As SytaVan.NTSTextBoxNum
  ''' <summary>
  ''' Declared WithEvents like the numeric boxes, so that label events can be handled through
  ''' Handles clauses.
  ''' </summary>
  Public WithEvents lbRagsoc01 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc02 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc03 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc04 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc05 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc06 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc07 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc08 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc09 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc10 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc11 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc12 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc13 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc14 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc15 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc16 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc17 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc18 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc19 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc20 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc21 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc22 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc23 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc24 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc25 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc26 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc27 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc28 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc29 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc30 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc31 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc32 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc33 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc34 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc35 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc36 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc37 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc38 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc39 As SytaVan.NTSLabel
  Public WithEvents lbRagsoc40 As SytaVan.NTSLabel

  '------------------------------------------------------------------------------------------
  Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
    '------------------------------------------------------------------------------------------
    oMenu = Menu : oApp = oMenu.App
    ' The caller's parameters are kept in oCallParams so the form can read them after Init
    ' returns.
    oCallParams = Param
    ' An empty Ditta, which is the default, falls back to the application's company. For example,
    ' Init(menu, param) gives oApp.Ditta, while Init(menu, param, "X") gives "X".
    If Ditta <> "" Then
      DittaCorrente = Ditta
    Else
      DittaCorrente = oApp.Ditta
    End If
    ' The document type is reset to empty before the controls are built.
    GctlTipoDoc = ""
    InitializeComponent()
    ' This runs after InitializeComponent, so Size already holds the designed size and the user
    ' cannot shrink the form below its layout.
    MinimumSize = Size
    MinimizeBox = False
    ' Init returns True in every case, and no step here reports a failure.
    Return True
  End Function
#End Region
End Class
