' Mirrors edits made in numbered text boxes, slots 28 through 49, into shared state held by
' ocleGsre. When a box raises ValidatedAndChanged, its handler first stores the box's raw text in
' the matching tm_hhresovuoto column of the first row of ocleGsre.dttEtc. It then takes that row's
' matching tm_hhvuoto column as a key into ocleGsre.VuotiResiMod and sets that entry to the
' integer form of the text. Last, it raises the remote event "AGGCTVUOTI", so listeners are told
' only after both the row and the map are updated. Every handler needs dttEtc to hold at least one
' row, and both numbered columns must exist.
Partial Public Class NTSHHCVUO
  Inherits SytaVan.NTSUserControl

  ''' <summary>
  ''' WithEvents lets the Handles clause on the slot 43 handler bind to this control; assigning a
  ''' different box to the field moves the handler to that box's events.
  ''' </summary>
  Public WithEvents edTm_hhresovuoto43 As SytaVan.NTSTextBoxNum

  ''' <summary>
  ''' Slot 28 sets the pattern that every later slot repeats with only the number changed. Adding a
  ''' slot needs its control, a handler with the same three steps, and both numbered columns in
  ''' dttEtc.
  ''' </summary>
  Private Sub edTm_hhresovuoto28_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto28.ValidatedAndChanged
    ' Only row 0 is touched. The text goes in as typed, so the row keeps the string while the map
    ' below keeps a number. If dttEtc has no rows, Rows.Item(0) throws and nothing after this line
    ' runs.
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto28") = Me.edTm_hhresovuoto28.Text
    ' The key comes from the sibling column tm_hhvuoto28, not from the edited one, so the map is
    ' indexed by whatever that column holds. Checking first keeps Add away from a key that is
    ' already present, which a dictionary rejects.
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto28"))) Then
      ' An existing entry is overwritten, not summed. For example, if tm_hhvuoto28 holds the same
      ' value as tm_hhvuoto29, both slots share one entry, and whichever slot was edited last
      ' decides its number.
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto28"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto28.Text)
    Else
      ' The first edit for a key creates its entry. The key expression is evaluated again here, so
      ' it relies on row 0 not changing between the check and this call.
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto28")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto28.Text))
    End If
    ' Raised last, after both stores, with an empty second argument, so any handler of this event
    ' sees the new text in dttEtc and the new number in VuotiResiMod.
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 29 writes tm_hhresovuoto29 and keys on tm_hhvuoto29. The number in the control name, both
  ''' column names and the Handles clause must all agree.
  ''' </summary>
  Private Sub edTm_hhresovuoto29_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto29.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto29") = Me.edTm_hhresovuoto29.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto29"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto29"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto29.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto29")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto29.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 30, worked case: if tm_hhvuoto30 holds 12 and the box reads 3, the entry keyed by NTSCStr
  ''' of 12 ends up as NTSCInt("3"), replacing any earlier number.
  ''' </summary>
  Private Sub edTm_hhresovuoto30_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto30.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto30") = Me.edTm_hhresovuoto30.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto30"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto30"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto30.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto30")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto30.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 31: a second edit to this box with a new value replaces the entry rather than adding
  ''' another, so the map holds one number per key.
  ''' </summary>
  Private Sub edTm_hhresovuoto31_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto31.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto31") = Me.edTm_hhresovuoto31.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto31"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto31"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto31.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto31")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto31.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 32: the entry is never removed here, even if the text is cleared; it is set to whatever
  ''' NTSCInt returns for that text.
  ''' </summary>
  Private Sub edTm_hhresovuoto32_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto32.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto32") = Me.edTm_hhresovuoto32.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto32"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto32"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto32.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto32")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto32.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 33: if other code later changes tm_hhvuoto33, the entry under the old key stays, and the
  ''' next edit adds a fresh entry under the new key.
  ''' </summary>
  Private Sub edTm_hhresovuoto33_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto33.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto33") = Me.edTm_hhresovuoto33.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto33"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto33"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto33.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto33")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto33.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 34: the event fires on both branches, insert or update, with fixed arguments, so
  ''' listeners cannot tell from it which case occurred.
  ''' </summary>
  Private Sub edTm_hhresovuoto34_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto34.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto34") = Me.edTm_hhresovuoto34.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto34"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto34"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto34.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto34")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto34.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 35: the event carries no slot number, so a listener must read dttEtc or VuotiResiMod to
  ''' learn what changed.
  ''' </summary>
  Private Sub edTm_hhresovuoto35_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto35.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto35") = Me.edTm_hhresovuoto35.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto35"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto35"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto35.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto35")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto35.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 36: all slots write into one shared map; slots whose tm_hhvuoto columns hold distinct
  ''' values keep separate entries.
  ''' </summary>
  Private Sub edTm_hhresovuoto36_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto36.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto36") = Me.edTm_hhresovuoto36.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto36"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto36"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto36.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto36")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto36.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 37: if the row write throws, for a missing column or a value the column cannot take, the
  ''' handler stops before the map or the event is touched.
  ''' </summary>
  Private Sub edTm_hhresovuoto37_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto37.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto37") = Me.edTm_hhresovuoto37.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto37"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto37"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto37.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto37")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto37.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 38: when adding steps, anything listeners need must be stored before the ThrowRemoteEvent
  ''' call, since they run from that call.
  ''' </summary>
  Private Sub edTm_hhresovuoto38_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto38.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto38") = Me.edTm_hhresovuoto38.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto38"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto38"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto38.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto38")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto38.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 39: the map's integer and the string in tm_hhresovuoto39 come from the same text, but
  ''' they are converted separately: one by NTSCInt and one by the row's own assignment.
  ''' </summary>
  Private Sub edTm_hhresovuoto39_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto39.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto39") = Me.edTm_hhresovuoto39.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto39"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto39"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto39.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto39")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto39.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 40, shared-key case: if slots 40 and 41 hold equal tm_hhvuoto values, editing 40 to 2 and
  ''' then 41 to 7 leaves that one entry at NTSCInt("7").
  ''' </summary>
  Private Sub edTm_hhresovuoto40_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto40.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto40") = Me.edTm_hhresovuoto40.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto40"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto40"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto40.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto40")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto40.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 41: tm_hhresovuoto41 receives the text even when the map entry already exists, because
  ''' the row is written before the branch.
  ''' </summary>
  Private Sub edTm_hhresovuoto41_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto41.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto41") = Me.edTm_hhresovuoto41.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto41"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto41"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto41.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto41")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto41.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 42: the map must offer ContainsKey, a settable indexer, and Add taking a key and a value,
  ''' as used in each handler here.
  ''' </summary>
  Private Sub edTm_hhresovuoto42_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto42.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto42") = Me.edTm_hhresovuoto42.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto42"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto42"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto42.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto42")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto42.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 43: its control is the field declared at the top of this class part.
  ''' </summary>
  Private Sub edTm_hhresovuoto43_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto43.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto43") = Me.edTm_hhresovuoto43.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto43"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto43"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto43.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto43")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto43.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 44: the key value is not checked before use; whatever NTSCStr returns for tm_hhvuoto44,
  ''' including for an empty cell, becomes the key.
  ''' </summary>
  Private Sub edTm_hhresovuoto44_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto44.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto44") = Me.edTm_hhresovuoto44.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto44"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto44"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto44.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto44")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto44.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 45: each edit raises exactly one event, so editing several slots in turn raises one
  ''' AGGCTVUOTI per slot.
  ''' </summary>
  Private Sub edTm_hhresovuoto45_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto45.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto45") = Me.edTm_hhresovuoto45.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto45"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto45"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto45.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto45")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto45.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 46: dttEtc and VuotiResiMod are kept in step only inside these handlers; a change made to
  ''' one store elsewhere is not copied to the other here.
  ''' </summary>
  Private Sub edTm_hhresovuoto46_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto46.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto46") = Me.edTm_hhresovuoto46.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto46"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto46"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto46.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto46")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto46.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 47, worked case: box text "0" still creates or overwrites the entry with NTSCInt("0")
  ''' rather than being treated as absent.
  ''' </summary>
  Private Sub edTm_hhresovuoto47_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto47.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto47") = Me.edTm_hhresovuoto47.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto47"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto47"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto47.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto47")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto47.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 48: renaming the event in this handler alone would leave this slot out of whatever
  ''' listens for AGGCTVUOTI, while the other slots still raise it.
  ''' </summary>
  Private Sub edTm_hhresovuoto48_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto48.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto48") = Me.edTm_hhresovuoto48.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto48"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto48"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto48.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto48")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto48.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

  ''' <summary>
  ''' Slot 49 is the highest slot in this class part; its text goes to the row and the map exactly
  ''' as for slot 28.
  ''' </summary>
  Private Sub edTm_hhresovuoto49_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto49.ValidatedAndChanged
    ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhresovuoto49") = Me.edTm_hhresovuoto49.Text
    If ocleGsre.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto49"))) Then
      ocleGsre.VuotiResiMod.Item(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto49"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto49.Text)
    Else
      Call ocleGsre.VuotiResiMod.Add(CLN__STD.NTSCStr(ocleGsre.dttEtc.Rows.Item(0).Item("tm_hhvuoto49")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto49.Text))
    End If
    Call ocleGsre.ThrowRemoteEvent(New SytaVan.NTSEventArgs("AGGCTVUOTI", ""))
  End Sub

End Class
