' Handles the ELIMINACAU remote event by deleting the matching body row and saving it through the
' CLFREGSRE entity, and opens totals only after PDB_CalcolaVuoti succeeds. Both overrides reach
' the entity through oClfGsre, which casts oCleGsre on first use.
Imports BNStd
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Public Class FROREGSRE
	Inherits FRMREGSRE
	Public _oClfGsre As CLFREGSRE
	Public Property oClfGsre() As CLFREGSRE
		Get
			' The cast runs only on the first read; the setter can replace the cached value, and
			' CType throws if oCleGsre is not a CLFREGSRE.
			If _oClfGsre Is Nothing Then
				_oClfGsre = CType(Me.oCleGsre, CLFREGSRE)
			End If
			Return _oClfGsre
		End Get
		Set(value As CLFREGSRE)
			_oClfGsre = value
		End Set
	End Property
	Public Overrides Sub GestisciEventiEntity(sender As Object, ByRef e As NTSEventArgs)
		' When IsMyThrowRemoteEvent is false, neither the base handler nor the code below runs.
		If Not Me.IsMyThrowRemoteEvent() Then Exit Sub
		MyBase.GestisciEventiEntity(sender, e)
		Try
			'Devo bloccare gli eventi che mi arrivano da altri thread
			'se non sono io con il mio sender
			If e.TipoEvento.Trim.Length < 10 Then Exit Sub

			Dim aTipiEventi As String()
			aTipiEventi = e.TipoEvento.Split("|")
            Dim aMessaggio As String()
            For nCnt As Integer = 0 To aTipiEventi.Length - 1
                Dim curTipoEv As String = aTipiEventi(nCnt)
                ' Only the first ten characters pick the case; a shorter part matches none.
                curTipoEv = Strings.Left(curTipoEv, 10)
                Select Case curTipoEv
                    Case "ELIMINACAU"
                        aMessaggio = e.Message.Split("|")
                        ' The message must have exactly two pipe-separated parts, and the first is
                        ' the row number: for "7|x", the row whose ec_riga is 7 is sought.
                        If aMessaggio.Length = 2 Then
                            Dim dr As DataRow = Nothing
                            Dim nriga As Integer = NTSCInt(aMessaggio(0))
                            For i As Integer = 0 To Me.dcCorpo.List.Count - 1
                                If NTSCInt(CType(Me.dcCorpo(i), System.Data.DataRowView).Item("ec_riga")) = nriga Then
                                    ' The grid deletes its current row, so the position is moved
                                    ' onto the match first.
                                    If Me.dcCorpo.Position <> i Then Me.dcCorpo.Position = i

                                    ' If the delete fails, nothing is saved; either way only the
                                    ' first matching row is handled.
                                    If Not Me.grvRighe.NTSDeleteRigaCorrente(Me.dcCorpo, False, dr) Then
                                        Exit For
                                    End If
                                    oClfGsre.RecordSalva(Me.dcCorpo.Position, True, dr)
                                    Exit For
                                End If
                                Next
                        End If
                End Select
            Next
		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try


	End Sub
	Public Overrides Function ApriTotali(ByVal lSelTabIndex As Integer) As Boolean
		Dim bOk = False
		' Totals open only when PDB_CalcolaVuoti returns True; otherwise False is returned without
		' calling the base.
		bOk = oClfGsre.PDB_CalcolaVuoti()
		If (bOk) Then bOk = MyBase.ApriTotali(lSelTabIndex)
		Return bOk
	End Function

End Class
