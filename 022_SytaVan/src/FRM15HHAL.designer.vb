Partial Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    Public oCleHhal As CLE15HHAL
    Public dsHhal As System.Data.DataSet
    Public oCallParams As CLE__CLDP

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Friend WithEvents NtsTabPage1 As SytaVan.NTSTabPage
    Friend WithEvents NtsTabPage2 As SytaVan.NTSTabPage
    Friend WithEvents NtsTabPage3 As SytaVan.NTSTabPage
    Friend WithEvents NtsTabPage4 As SytaVan.NTSTabPage
    Friend WithEvents edTb_alvt2 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt1 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt16 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt15 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt14 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt13 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt12 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt11 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt10 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt9 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt8 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt7 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt6 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt5 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt4 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvt3 As SytaVan.NTSTextBoxNum
    Friend WithEvents NtsGroupBox1 As SytaVan.NTSGroupBox
    Friend WithEvents edTb_alvs16 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs15 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs14 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs13 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs12 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs11 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs10 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs9 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs8 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs7 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs6 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs5 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs4 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs3 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs2 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alvs1 As SytaVan.NTSTextBoxNum
    Friend WithEvents lbTb_alvs16 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs15 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs14 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs13 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs12 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs11 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs10 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs5 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs9 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs8 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs7 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs6 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs4 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs3 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs2 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alvs1 As SytaVan.NTSLabel
    Friend WithEvents NtsPanel1 As SytaVan.NTSPanel
    Friend WithEvents edTb_alvs As SytaVan.NTSTextBoxNum
    Friend WithEvents lbTb_alvs As SytaVan.NTSLabel
    Friend WithEvents NtsGroupBox2 As SytaVan.NTSGroupBox
    Friend WithEvents edTb_alet16 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet15 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet14 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet13 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet12 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet11 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet10 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet9 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet8 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet7 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet6 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet5 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet4 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet3 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet2 As SytaVan.NTSTextBoxNum
    Friend WithEvents edTb_alet1 As SytaVan.NTSTextBoxNum
    Friend WithEvents lbTb_alet16 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet15 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet14 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet13 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet12 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet11 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet10 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet5 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet9 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet8 As SytaVan.NTSLabel
    Friend WithEvents lbTb_alet7 As SytaVan.NTSLabel
    Public nEditMode As Integer

End Class
