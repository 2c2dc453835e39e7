' Keeps eleven editors, numbered 50 to 60, in step with the first row of the entity's dttEtc table
' and with its VuotiResiMod map. When an editor's value is validated and changed, its handler
' stores the text in the matching tm_hhresovuoto column. It then records the integer value in
' VuotiResiMod under the key read from the paired tm_hhvuoto column, updating an existing entry or
' adding a new one. Each handler ends by raising the AGGCTVUOTI remote event with an empty
' message, after both updates are in place.
Imports BNStd
Imports DevExpress.XtraEditors
Imports BNRegSre

Partial Public Class NTSHHCVUO

	Inherits NTSUserControl
	''' <summary>
	''' Runs only after the editor validates a changed value; row 0 of dttEtc must already exist or
	''' the first line throws.
	''' </summary>
	Private Sub edTm_hhresovuoto50_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto50.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto50") = edTm_hhresovuoto50.Text
		' The key is the content of tm_hhvuoto50, not the slot number: if it holds "A" and the
		' editor shows "4", the column gets "4" and entry "A" becomes 4.
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto50")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto50"))) = NTSCInt(edTm_hhresovuoto50.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto50")), NTSCInt(edTm_hhresovuoto50.Text))
		End If
		' Raised after both writes so a handler of AGGCTVUOTI reads the updated column and map;
		' the message is left empty.
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	''' <summary>
	''' Slot 51 touches only the tm_hhvuoto51 and tm_hhresovuoto51 columns, as every handler here
	''' works only on its own numbered pair.
	''' </summary>
	Private Sub edTm_hhresovuoto51_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto51.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto51") = edTm_hhresovuoto51.Text
		' The check keeps Add from meeting a key already present, so a second edit overwrites the
		' entry rather than adding one.
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto51")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto51"))) = NTSCInt(edTm_hhresovuoto51.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto51")), NTSCInt(edTm_hhresovuoto51.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto52_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto52.ValidatedAndChanged
		' The column receives the raw editor text while the map receives its NTSCInt conversion,
		' so both are set from the same input in different forms.
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto52") = edTm_hhresovuoto52.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto52")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto52"))) = NTSCInt(edTm_hhresovuoto52.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto52")), NTSCInt(edTm_hhresovuoto52.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto53_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto53.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto53") = edTm_hhresovuoto53.Text
		' Slots whose tm_hhvuoto columns hold the same value share one map entry, and the last
		' edited slot sets its number.
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto53")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto53"))) = NTSCInt(edTm_hhresovuoto53.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto53")), NTSCInt(edTm_hhresovuoto53.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto54_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto54.ValidatedAndChanged
		' Writing the result column first does not change the lookup, since the key is read from
		' the separate tm_hhvuoto54 column.
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto54") = edTm_hhresovuoto54.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto54")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto54"))) = NTSCInt(edTm_hhresovuoto54.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto54")), NTSCInt(edTm_hhresovuoto54.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	''' <summary>
	''' The key is read through NTSCStr on each access, so it is whatever tm_hhvuoto55 holds when
	''' this handler runs.
	''' </summary>
	Private Sub edTm_hhresovuoto55_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto55.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto55") = edTm_hhresovuoto55.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto55")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto55"))) = NTSCInt(edTm_hhresovuoto55.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto55")), NTSCInt(edTm_hhresovuoto55.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto56_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto56.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto56") = edTm_hhresovuoto56.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto56")))) Then
			' Updating through Item keeps one entry per key; for an existing key "B" at 2,
			' entering 6 here leaves "B" at 6.
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto56"))) = NTSCInt(edTm_hhresovuoto56.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto56")), NTSCInt(edTm_hhresovuoto56.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto57_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto57.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto57") = edTm_hhresovuoto57.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto57")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto57"))) = NTSCInt(edTm_hhresovuoto57.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto57")), NTSCInt(edTm_hhresovuoto57.Text))
		End If
		' Each edit raises its own AGGCTVUOTI event, so changing three slots raises three events.
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	''' <summary>
	''' Entries stay in VuotiResiMod once written; nothing in these handlers removes them.
	''' </summary>
	Private Sub edTm_hhresovuoto58_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto58.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto58") = edTm_hhresovuoto58.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto58")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto58"))) = NTSCInt(edTm_hhresovuoto58.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto58")), NTSCInt(edTm_hhresovuoto58.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	Private Sub edTm_hhresovuoto59_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto59.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto59") = edTm_hhresovuoto59.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto59")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto59"))) = NTSCInt(edTm_hhresovuoto59.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto59")), NTSCInt(edTm_hhresovuoto59.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub


	''' <summary>
	''' Slot 60 is the last of the eleven handlers and keeps the same order: column write, map
	''' update, then event.
	''' </summary>
	Private Sub edTm_hhresovuoto60_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto60.ValidatedAndChanged
		ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto60") = edTm_hhresovuoto60.Text
		If (ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto60")))) Then
			ocleGsre.VuotiResiMod.Item(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto60"))) = NTSCInt(edTm_hhresovuoto60.Text)
		Else
			ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto60")), NTSCInt(edTm_hhresovuoto60.Text))
		End If
		ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))

	End Sub

End Class
