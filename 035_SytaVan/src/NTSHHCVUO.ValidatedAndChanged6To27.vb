' Keeps the first row of ocleGsre.dttEtc and the ocleGsre.VuotiResiMod dictionary in step with
' twenty-two numbered edit controls, slots 6 to 27, each wired to its own ValidatedAndChanged
' handler. Each handler runs the same three steps. First it copies the control's raw text into the
' row column tm_hhresovuotoN. Then it records that text as an integer in VuotiResiMod, under the
' key read from the matching tm_hhvuotoN column. Last it raises the AGGCTVUOTI remote event. The
' handlers share all their state through ocleGsre, so it must be set and dttEtc must already hold
' a row before any of these controls fires.
Option Strict Off
Option Explicit On
Imports BusinessLogicLayer
Imports DataLayer
Partial Public Class NTSHHCVUO
    Inherits NTSUserControl
#Region "Dichiarazioni Variabili"
    '
    ' Variabili Generali
    '

#End Region
#Region "Metodi"
    ''' <summary>
    ''' Slot 6. The value is stored twice: as raw text in the row and as an integer in the
    ''' dictionary. The dictionary key comes from the companion column tm_hhvuoto6, not from the
    ''' control, so the slot number only picks which pair of columns is used.
    ''' </summary>
    Private Sub edTm_hhresovuoto6_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto6.ValidatedAndChanged
        ' The text is written unconverted, so empty or non-numeric input still reaches the row
        ' even when the dictionary step below is skipped. Rows(0) is the only row this handler
        ' touches.
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto6") = edTm_hhresovuoto6.Text
        ' The key is NTSCStr of tm_hhvuoto6, read fresh from the row on every event. If that
        ' column changed since the last edit, a different key is looked up, and the entry under
        ' the old key is left as it was.
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto6"))) Then
            ' An existing entry is overwritten without the IsNumeric test. For non-numeric text,
            ' such as a cleared field, the stored value is whatever NTSCInt returns for that text,
            ' and the key is never removed.
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto6"))) = NTSCInt(edTm_hhresovuoto6.Text)
        Else
            ' A new key is created only for numeric text. For example, typing "12" with the key
            ' absent adds key→12, while typing "abc" with the key absent leaves the dictionary
            ' unchanged.
            If IsNumeric(edTm_hhresovuoto6.Text) Then
                ' This line is reached only after ContainsKey returned false, so this handler
                ' never passes Add a key that is already present.
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto6")), NTSCInt(edTm_hhresovuoto6.Text))
            End If
        End If
        ' The event is raised on every path, after both the row and the dictionary are updated, so
        ' AGGCTVUOTI listeners read the new values. It fires even when the dictionary was left
        ' untouched, and it carries only its name, with an empty second argument.
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
    ''' <summary>
    ''' Slot 7 repeats slot 6 on tm_hhresovuoto7 and tm_hhvuoto7. If tm_hhvuoto7 converts to the
    ''' same string as another slot's tm_hhvuotoN, both slots share one dictionary entry, and the
    ''' most recently edited slot's number wins.
    ''' </summary>
    Private Sub edTm_hhresovuoto7_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto7.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto7") = edTm_hhresovuoto7.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto7"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto7"))) = NTSCInt(edTm_hhresovuoto7.Text)
        Else
            If IsNumeric(edTm_hhresovuoto7.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto7")), NTSCInt(edTm_hhresovuoto7.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 8. If dttEtc has no rows, indexing Rows(0) throws before the row, the dictionary or the
    ''' event is touched, so the handler has no partial effect.
    ''' </summary>
    Private Sub edTm_hhresovuoto8_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto8.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto8") = edTm_hhresovuoto8.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto8"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto8"))) = NTSCInt(edTm_hhresovuoto8.Text)
        Else
            If IsNumeric(edTm_hhresovuoto8.Text) Then
                ' Slot 8's add path, like every other slot's, stores NTSCInt of text that already
                ' passed IsNumeric.
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto8")), NTSCInt(edTm_hhresovuoto8.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 9. The control's Text is read three times (row write, IsNumeric, NTSCInt), and all
    ''' three reads see the same value within one call, so the row and the dictionary agree for
    ''' numeric input.
    ''' </summary>
    Private Sub edTm_hhresovuoto9_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto9.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto9") = edTm_hhresovuoto9.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto9"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto9"))) = NTSCInt(edTm_hhresovuoto9.Text)
        Else
            If IsNumeric(edTm_hhresovuoto9.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto9")), NTSCInt(edTm_hhresovuoto9.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 10, traced: tm_hhvuoto10 converts to key K, which already maps to 5. Entering "8" sets
    ''' tm_hhresovuoto10 to "8", replaces 5 with 8 under K, then raises AGGCTVUOTI.
    ''' </summary>
    Private Sub edTm_hhresovuoto10_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto10.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto10") = edTm_hhresovuoto10.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto10"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto10"))) = NTSCInt(edTm_hhresovuoto10.Text)
        Else
            If IsNumeric(edTm_hhresovuoto10.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto10")), NTSCInt(edTm_hhresovuoto10.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
    ''' <summary>
    ''' Slot 11 runs the same copy, update-or-add, notify sequence over tm_hhresovuoto11 and
    ''' tm_hhvuoto11. The two column names and the control must carry the same number for the entry
    ''' to land under the right key.
    ''' </summary>
    Private Sub edTm_hhresovuoto11_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto11.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto11") = edTm_hhresovuoto11.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto11"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto11"))) = NTSCInt(edTm_hhresovuoto11.Text)
        Else
            If IsNumeric(edTm_hhresovuoto11.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto11")), NTSCInt(edTm_hhresovuoto11.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 12. The row column always receives the text. Only the dictionary step branches, on
    ''' whether the key exists and, for new keys, on IsNumeric.
    ''' </summary>
    Private Sub edTm_hhresovuoto12_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto12.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto12") = edTm_hhresovuoto12.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto12"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto12"))) = NTSCInt(edTm_hhresovuoto12.Text)
        Else
            If IsNumeric(edTm_hhresovuoto12.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto12")), NTSCInt(edTm_hhresovuoto12.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 13. Editing tm_hhvuoto13 elsewhere does not move the existing entry. The next edit here
    ''' writes under the new key and leaves the earlier key's integer as it was.
    ''' </summary>
    Private Sub edTm_hhresovuoto13_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto13.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto13") = edTm_hhresovuoto13.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto13"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto13"))) = NTSCInt(edTm_hhresovuoto13.Text)
        Else
            If IsNumeric(edTm_hhresovuoto13.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto13")), NTSCInt(edTm_hhresovuoto13.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 14, traced: key absent and text "7" gives a new entry of 7. A later edit to "9" takes
    ''' the ContainsKey branch and overwrites it with 9.
    ''' </summary>
    Private Sub edTm_hhresovuoto14_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto14.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto14") = edTm_hhresovuoto14.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto14"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto14"))) = NTSCInt(edTm_hhresovuoto14.Text)
        Else
            If IsNumeric(edTm_hhresovuoto14.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto14")), NTSCInt(edTm_hhresovuoto14.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 15. The dictionary value is an integer from NTSCInt, so any fractional part the row
    ''' text may carry is not kept as typed.
    ''' </summary>
    Private Sub edTm_hhresovuoto15_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto15.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto15") = edTm_hhresovuoto15.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto15"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto15"))) = NTSCInt(edTm_hhresovuoto15.Text)
        Else
            If IsNumeric(edTm_hhresovuoto15.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto15")), NTSCInt(edTm_hhresovuoto15.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 16. Because the event follows the dictionary update, a listener that rebuilds totals
    ''' from VuotiResiMod already sees slot 16's new value.
    ''' </summary>
    Private Sub edTm_hhresovuoto16_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto16.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto16") = edTm_hhresovuoto16.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto16"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto16"))) = NTSCInt(edTm_hhresovuoto16.Text)
        Else
            If IsNumeric(edTm_hhresovuoto16.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto16")), NTSCInt(edTm_hhresovuoto16.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
    ''' <summary>
    ''' Slot 17, same steps on tm_hhresovuoto17 and tm_hhvuoto17. An empty entry for a new key
    ''' leaves the dictionary unchanged but still updates the row and raises the event.
    ''' </summary>
    Private Sub edTm_hhresovuoto17_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto17.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto17") = edTm_hhresovuoto17.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto17"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto17"))) = NTSCInt(edTm_hhresovuoto17.Text)
        Else
            If IsNumeric(edTm_hhresovuoto17.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto17")), NTSCInt(edTm_hhresovuoto17.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 18. The ContainsKey check and the Add run on the same key expression, so the branch
    ''' choice and the write always refer to one key.
    ''' </summary>
    Private Sub edTm_hhresovuoto18_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto18.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto18") = edTm_hhresovuoto18.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto18"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto18"))) = NTSCInt(edTm_hhresovuoto18.Text)
        Else
            If IsNumeric(edTm_hhresovuoto18.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto18")), NTSCInt(edTm_hhresovuoto18.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 19. As in every slot, the row text and the dictionary can diverge: non-numeric text for
    ''' an absent key is in the row but not in VuotiResiMod.
    ''' </summary>
    Private Sub edTm_hhresovuoto19_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto19.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto19") = edTm_hhresovuoto19.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto19"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto19"))) = NTSCInt(edTm_hhresovuoto19.Text)
        Else
            If IsNumeric(edTm_hhresovuoto19.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto19")), NTSCInt(edTm_hhresovuoto19.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 20. Each slot keys only on its own companion column, so clearing this field cannot
    ''' affect entries written by the other slots unless they share the same key string.
    ''' </summary>
    Private Sub edTm_hhresovuoto20_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto20.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto20") = edTm_hhresovuoto20.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto20"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto20"))) = NTSCInt(edTm_hhresovuoto20.Text)
        Else
            If IsNumeric(edTm_hhresovuoto20.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto20")), NTSCInt(edTm_hhresovuoto20.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
    ''' <summary>
    ''' Slot 21 repeats the pattern on tm_hhresovuoto21 and tm_hhvuoto21. The handler is bound only
    ''' through Handles, so it fires only for edTm_hhresovuoto21.
    ''' </summary>
    Private Sub edTm_hhresovuoto21_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto21.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto21") = edTm_hhresovuoto21.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto21"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto21"))) = NTSCInt(edTm_hhresovuoto21.Text)
        Else
            If IsNumeric(edTm_hhresovuoto21.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto21")), NTSCInt(edTm_hhresovuoto21.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 22. The event name is the only data sent. Listeners must read ocleGsre's row and
    ''' dictionary themselves to learn what changed.
    ''' </summary>
    Private Sub edTm_hhresovuoto22_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto22.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto22") = edTm_hhresovuoto22.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto22"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto22"))) = NTSCInt(edTm_hhresovuoto22.Text)
        Else
            If IsNumeric(edTm_hhresovuoto22.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto22")), NTSCInt(edTm_hhresovuoto22.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 23. If tm_hhvuoto23 converts to the same string as a lower slot's column, this handler
    ''' updates that slot's entry through the ContainsKey branch instead of adding a new one.
    ''' </summary>
    Private Sub edTm_hhresovuoto23_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto23.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto23") = edTm_hhresovuoto23.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto23"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto23"))) = NTSCInt(edTm_hhresovuoto23.Text)
        Else
            If IsNumeric(edTm_hhresovuoto23.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto23")), NTSCInt(edTm_hhresovuoto23.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 24, traced: key absent and text "0" is numeric, so key→0 is added. This differs from
    ''' "abc", which adds nothing.
    ''' </summary>
    Private Sub edTm_hhresovuoto24_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto24.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto24") = edTm_hhresovuoto24.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto24"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto24"))) = NTSCInt(edTm_hhresovuoto24.Text)
        Else
            If IsNumeric(edTm_hhresovuoto24.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto24")), NTSCInt(edTm_hhresovuoto24.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 25, same sequence. The row assignment comes first, so even if a later step throws,
    ''' tm_hhresovuoto25 already holds the new text.
    ''' </summary>
    Private Sub edTm_hhresovuoto25_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto25.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto25") = edTm_hhresovuoto25.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto25"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto25"))) = NTSCInt(edTm_hhresovuoto25.Text)
        Else
            If IsNumeric(edTm_hhresovuoto25.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto25")), NTSCInt(edTm_hhresovuoto25.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
    ''' <summary>
    ''' Slot 26, using tm_hhresovuoto26 for the text and tm_hhvuoto26 for the key.
    ''' </summary>
    Private Sub edTm_hhresovuoto26_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto26.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto26") = edTm_hhresovuoto26.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto26"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto26"))) = NTSCInt(edTm_hhresovuoto26.Text)
        Else
            If IsNumeric(edTm_hhresovuoto26.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto26")), NTSCInt(edTm_hhresovuoto26.Text))
            End If
        End If
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub

    ''' <summary>
    ''' Slot 27, the highest slot handled here. Adding a further slot needs its own handler with
    ''' matching column names, because each slot's number is written directly into its handler.
    ''' </summary>
    Private Sub edTm_hhresovuoto27_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto27.ValidatedAndChanged
        ocleGsre.dttEtc.Rows(0).Item("tm_hhresovuoto27") = edTm_hhresovuoto27.Text
        If ocleGsre.VuotiResiMod.ContainsKey(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto27"))) Then
            ocleGsre.VuotiResiMod(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto27"))) = NTSCInt(edTm_hhresovuoto27.Text)
        Else
            If IsNumeric(edTm_hhresovuoto27.Text) Then
                ocleGsre.VuotiResiMod.Add(NTSCStr(ocleGsre.dttEtc.Rows(0).Item("tm_hhvuoto27")), NTSCInt(edTm_hhresovuoto27.Text))
            End If
        End If
        ' Raised last, as in every slot, so each edit to slots 6 to 27 produces exactly one
        ' AGGCTVUOTI notification after its state changes.
        ocleGsre.ThrowRemoteEvent(New NTSEventArgs("AGGCTVUOTI", ""))
    End Sub
#End Region
#Region "Proprieta"


#End Region

End Class
