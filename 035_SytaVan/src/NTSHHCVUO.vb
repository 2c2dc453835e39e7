' Hosts sixty numeric boxes for quantities of returned empties and keeps them in step with the
' first row of the dttEtc table, held by the object taken from the caller's parameters.
' NTSSetParam must run first: it stores the menu, application, parent form and that object, then
' calls InitControls to set up the boxes and ApplicaConfUI. One shared Validating handler rejects
' a quantity above what the row allows, but only while PDB_ControlloVuotiResi is on. Each per-box
' ValidatedAndChanged handler writes the accepted quantity back into the row, records it in
' VuotiResiMod under the box's tm_hhvuotoN code and raises the AGGCTVUOTI remote event.
Imports System.ComponentModel
Partial Public Class NTSHHCVUO
    Inherits NTSUserControl

    ''' <summary>
    ''' Reads oParent, oMenu and oApp, so it only works after NTSSetParam has filled them; the first
    ''' call sits outside the Try, so a missing parent raises to the caller instead of reaching
    ''' GestErr.
    ''' </summary>
    Public Overridable Sub InitControls()
        Me.oParent.InitControlsBeginEndInit(Me, False)
        Try
#Region "Inizializzazione controlli"
            Try
            Catch ex As Exception
            End Try
#End Region
#Region "Parametrizzazioni"
            ' The grid gets its parameters before the boxes, under its own name as the key.
            FL15GVUO.NTSSetParam(Me.oMenu, "FL15GVUO")
            ' Each of the sixty boxes gets the same translated label, format "0" and the values
            ' decimal.Zero and 9999999. The number at the end of the box's name is what the
            ' Validating handler uses to find its columns, so any new box must keep the
            ' edTm_hhresovuotoN naming.
            edTm_hhresovuoto1.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto3.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto4.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto5.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto6.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto7.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto8.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto9.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto10.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto11.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto12.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto13.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto14.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto15.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto16.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto17.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto18.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto19.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto20.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto21.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto22.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto23.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto24.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto25.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto26.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto27.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto28.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto29.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto30.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto31.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto32.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto33.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto34.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto35.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto36.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto37.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto38.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto39.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto40.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto41.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto42.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto43.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto44.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto45.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto46.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto47.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto48.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto49.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto50.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto51.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto52.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto53.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto54.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto55.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto56.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto57.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto58.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto59.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
            edTm_hhresovuoto60.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, decimal.Zero, 9999999)
#End Region
        Catch ex As Exception
            ' A failure in any parameter call stops the remaining ones, is reported through
            ' GestErr and is not rethrown.
            GestErr(ex, Me)
        End Try
        ' Placed after the Try so the closing True call pairs with the opening False call even
        ' when setup failed.
        Me.oParent.InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Order matters here: oApp is read from the menu before InitControls calls oApp.Tr, and
    ''' ocleGsre must be set before any box event fires, since every handler reads through it.
    ''' </summary>
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal NomeCampo As String, ByVal ChildChiamante As String, ByRef Param As CLE__CLDP)
        Try
            Me.oMenu = Menu
            Me.oApp = oMenu.App
            Me.strNomeCampo = NomeCampo
            Me.oCallParams = Param
            ' FindForm returns Nothing while the control is not yet on a form, and InitControls
            ' would then fail at its first call on oParent, so this must run after the control has
            ' been placed.
            Me.oParent = Me.FindForm
            ' The object in ctlPar1 is kept as ocleGsre; it supplies dttEtc, VuotiResiMod, the
            ' PDB_ControlloVuotiResi flag and the remote event used by the handlers below.
            Me.ocleGsre = Param.ctlPar1
            InitControls()
            ApplicaConfUI()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' oParent stays Nothing until NTSSetParam looks up the host form, so InitControls cannot be
    ''' called straight after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.oParent = Nothing
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes entity events on unchanged to the host form; any exception it raises there is
    ''' reported through GestErr instead of escaping to the sender.
    ''' </summary>
    Public Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Try
            oParent.GestisciEventiEntity(sender, e)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all sixty boxes. With PDB_ControlloVuotiResi off, every value within the box's own
    ''' limits is accepted. With it on, the entered quantity may not exceed the sum of the
    ''' tm_hhprecvuotoN and tm_hhconsvuotoN columns of dttEtc row 0 for the same N.
    ''' </summary>
    Private Sub edTm_hhresovuoto1_Validating(sender As Object, e As CancelEventArgs) Handles edTm_hhresovuoto43.Validating, edTm_hhresovuoto1.Validating, edTm_hhresovuoto2.Validating, edTm_hhresovuoto3.Validating, edTm_hhresovuoto4.Validating, edTm_hhresovuoto5.Validating, edTm_hhresovuoto6.Validating, edTm_hhresovuoto7.Validating, edTm_hhresovuoto8.Validating, edTm_hhresovuoto9.Validating, edTm_hhresovuoto10.Validating, edTm_hhresovuoto11.Validating, edTm_hhresovuoto12.Validating, edTm_hhresovuoto13.Validating, edTm_hhresovuoto14.Validating, edTm_hhresovuoto15.Validating, edTm_hhresovuoto16.Validating, edTm_hhresovuoto17.Validating, edTm_hhresovuoto18.Validating, edTm_hhresovuoto19.Validating, edTm_hhresovuoto20.Validating, edTm_hhresovuoto21.Validating, edTm_hhresovuoto22.Validating, edTm_hhresovuoto23.Validating, edTm_hhresovuoto24.Validating, edTm_hhresovuoto25.Validating, edTm_hhresovuoto26.Validating, edTm_hhresovuoto27.Validating, edTm_hhresovuoto28.Validating, edTm_hhresovuoto29.Validating, edTm_hhresovuoto30.Validating, edTm_hhresovuoto31.Validating, edTm_hhresovuoto32.Validating, edTm_hhresovuoto33.Validating, edTm_hhresovuoto34.Validating, edTm_hhresovuoto35.Validating, edTm_hhresovuoto36.Validating, edTm_hhresovuoto37.Validating, edTm_hhresovuoto38.Validating, edTm_hhresovuoto39.Validating, edTm_hhresovuoto40.Validating, edTm_hhresovuoto45.Validating, edTm_hhresovuoto44.Validating, edTm_hhresovuoto42.Validating, edTm_hhresovuoto41.Validating, edTm_hhresovuoto50.Validating, edTm_hhresovuoto49.Validating, edTm_hhresovuoto48.Validating, edTm_hhresovuoto47.Validating, edTm_hhresovuoto46.Validating, edTm_hhresovuoto55.Validating, edTm_hhresovuoto54.Validating, edTm_hhresovuoto53.Validating, edTm_hhresovuoto52.Validating, edTm_hhresovuoto51.Validating, edTm_hhresovuoto60.Validating, edTm_hhresovuoto59.Validating, edTm_hhresovuoto58.Validating, edTm_hhresovuoto57.Validating, edTm_hhresovuoto56.Validating
        If ocleGsre.PDB_ControlloVuotiResi = True Then
            ' Only numeric boxes are checked; any other sender passes without a check.
            Dim ed = TryCast(sender, NTSTextBoxNum)
            If ed IsNot Nothing Then
                ' The row number comes from the control's name: "edTm_hhresovuoto12" lowercased
                ' becomes "edtm_hhresovuoto12", and removing the prefix leaves "12", so N is 12.
                ' If the remainder converts to 0 or less, no check is made.
                Dim nRig = NTSCInt(ed.Name.ToLower.Replace("edtm_hhresovuoto", ""))
                If nRig > 0 Then
                    ' Worked case: with tm_hhprecvuoto12 = 5 and tm_hhconsvuoto12 = 3 the limit is
                    ' 8. Entering 10 fails because 8 < 10, while entering exactly 8 passes, since
                    ' the test is a strict less-than.
                    If NTSCDec(ocleGsre.dttEtc.Rows(0)("tm_hhprecvuoto" & nRig)) + NTSCDec(ocleGsre.dttEtc.Rows(0)("tm_hhconsvuoto" & nRig)) < NTSCDec(ed.Text) Then
                        oApp.MsgBoxInfo("Quantità resi superiore al saldo. Impossibile confermare.")
                        ' The box is reset to "0" and marked with an error text, and setting
                        ' Cancel keeps focus in the box, so ValidatedAndChanged does not carry the
                        ' rejected quantity into the row.
                        ed.Text = "0"
                        ed.ErrorText = "Quantità resi superiore al saldo"
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only for box 1 once its value has passed validation and differs from before; it keeps
    ''' three places in step: the row column, the dictionary entry and the listeners of AGGCTVUOTI.
    ''' </summary>
    Private Sub edTm_hhresovuoto1_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto1.ValidatedAndChanged
        ' evento vuoto 1
        ocleGsre.dttEtc.Rows(0)("tm_hhresovuoto1") = edTm_hhresovuoto1.Text
        ' VuotiResiMod is keyed by the empty's code held in tm_hhvuoto1, not by the box number. An
        ' existing key is overwritten, because Add would throw on a duplicate key; the row keeps
        ' the raw text, while the dictionary holds it converted with NTSCInt.
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto1"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto1"))) = NTSCInt(edTm_hhresovuoto1.Text)
        Else
            ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto1")), NTSCInt(edTm_hhresovuoto1.Text))
        End If
        ' Raised after both the row and the dictionary are updated, so a listener sees the new
        ' quantity in each.
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI"))
    End Sub
    ''' <summary>
    ''' Box 2 follows the same steps as box 1, reading tm_hhvuoto2 for the key and writing
    ''' tm_hhresovuoto2.
    ''' </summary>
    Private Sub edTm_hhresovuoto2_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto2.ValidatedAndChanged
        ' evento vuoto 2
        ocleGsre.dttEtc.Rows(0)("tm_hhresovuoto2") = edTm_hhresovuoto2.Text
        ' If two boxes hold the same code in their tm_hhvuotoN columns, they share one dictionary
        ' entry, and whichever box changed last sets its value.
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto2"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto2"))) = NTSCInt(edTm_hhresovuoto2.Text)
        Else
            ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto2")), NTSCInt(edTm_hhresovuoto2.Text))
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI"))
    End Sub
    ''' <summary>
    ''' Box 3 mirrors box 1, using the columns ending in 3.
    ''' </summary>
    Private Sub edTm_hhresovuoto3_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto3.ValidatedAndChanged
        ' evento vuoto 3
        ocleGsre.dttEtc.Rows(0)("tm_hhresovuoto3") = edTm_hhresovuoto3.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto3"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto3"))) = NTSCInt(edTm_hhresovuoto3.Text)
        Else
            ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto3")), NTSCInt(edTm_hhresovuoto3.Text))
        End If
        ' Each accepted change raises its own AGGCTVUOTI event, so editing several boxes notifies
        ' listeners once per box.
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI"))
    End Sub
    ''' <summary>
    ''' Box 4 mirrors box 1, using the columns ending in 4.
    ''' </summary>
    Private Sub edTm_hhresovuoto4_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto4.ValidatedAndChanged
        ' evento vuoto 4
        ocleGsre.dttEtc.Rows(0)("tm_hhresovuoto4") = edTm_hhresovuoto4.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto4"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto4"))) = NTSCInt(edTm_hhresovuoto4.Text)
        Else
            ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto4")), NTSCInt(edTm_hhresovuoto4.Text))
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI"))
    End Sub
    ''' <summary>
    ''' Box 5 mirrors box 1, using the columns ending in 5; a handler for another box must change
    ''' every suffix together, or its quantity lands under another box's code.
    ''' </summary>
    Private Sub edTm_hhresovuoto5_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto5.ValidatedAndChanged
        ' evento vuoto 5
        ocleGsre.dttEtc.Rows(0)("tm_hhresovuoto5") = edTm_hhresovuoto5.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto5"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto5"))) = NTSCInt(edTm_hhresovuoto5.Text)
        Else
            ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0)("tm_hhvuoto5")), NTSCInt(edTm_hhresovuoto5.Text))
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI"))
    End Sub
End Class
