' Extends the totals form's entity-event handling and its load step. Each pipe-separated event
' code is matched on its first ten characters. "ELIMINACAU" deletes a body row in the parent
' FROREGSRE grid, picked by its ec_riga value, and passes the deletion to RecordSalva.
' "AGGCTVUOTI" redraws the Vuoti breakdown and then recalculates it and the totals. On load,
' tabPageVuoti is shown only when PDB_AttivaVuoti is set and the header's document type matches
' PDB_TIPIDOCUMENTO.
Imports DevExpress.XtraEditors
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient

Imports SytaVan.CLE__SYS
Imports SytaVan.CLA__LOCFUNZ.CLN__STD


Partial Public Class FRORETOTA
  Inherits FRMRETOTA

  Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As SytaVan.NTSEventArgs)
    ' Events not meant for this form return before the base handler runs.
    If Not IsMyThrowRemoteEvent() Then
      Return
    End If
    MyBase.GestisciEventiEntity(sender, e)

    Dim args() As String
    Dim aMessaggio() As String
    Try

      If e.TipoEvento.Trim = "CAUZIOSPES" Then
        If CType(oClfGsre.oCleBoll, CLFVEBOLL).PDB_CauzioneSuSpese Then
          ' When PDB_CauzioneSuSpese is set, edEt_bolli gets a new caption and a range of
          ' ±99999999999.
          edEt_bolli.NTSSetParam(oMenu, oApp.Tr(Me, 129055176405718255, "Cauzioni"), oApp.FormatImporti, 13, -99999999999D, 99999999999D)
        End If
      End If

      ' Each event code is read from its first 10 characters, so shorter strings stop here.
      If e.TipoEvento.Trim.Length < 10 Then Return

      args = e.TipoEvento.Split("|"c)
      For i As Integer = 0 To args.Length - 1
        Select Case Strings.Left(args(i), 10)


          Case "ELIMINACAU"
            aMessaggio = e.Message.Split("|"c)
            ' The message must have exactly two pipe-separated parts; the first is the ec_riga
            ' value, so "5|x" targets the row whose ec_riga is 5.
            If aMessaggio.Length = 2 Then
              Dim drEliminazione As DataRow = Nothing
              Dim intRiga As Integer = NTSCInt(aMessaggio(0))
              Dim corpo = CType(frmParent, FROREGSRE)
              For ind As Integer = 0 To corpo.dcCorpo.List.Count - 1
                If NTSCInt(CType(corpo.dcCorpo(ind), DataRowView)("ec_riga")) = intRiga Then
                  corpo.dcCorpo.Position = ind
                  ' Position is assigned a second time if the first assignment did not take
                  ' effect.
                  If Not corpo.dcCorpo.Position = ind Then corpo.dcCorpo.Position = ind
                  ' If the grid refuses the delete, nothing is saved.
                  If Not corpo.grvRighe.NTSDeleteRigaCorrente(corpo.dcCorpo, False, drEliminazione) Then Exit For
                  oClfGsre.RecordSalva(corpo.dcCorpo.Position, True, drEliminazione)
                  Exit For
                End If
              Next
            End If

          Case "AGGCTVUOTI"
            PDB_VisualizzaCastellettoVuoti()
            oClfGsre.PDB_CalcolaVuoti()
            oClfGsre.CalcolaTotali()


        End Select
      Next
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

  Public Overrides Sub FRMRETOTA_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    MyBase.FRMRETOTA_Load(sender, e)
    If oClfGsre.PDB_AttivaVuoti Then
      ' Reads et_tipork from the first header row, so dttEt must hold at least one row; the match
      ' uses the VB Like pattern operator.
      tcPaga.NTSTabPages("tabPageVuoti").PageVisible = oClfGsre.dttEt.Rows(0)("et_tipork").ToString() Like oClfGsre.PDB_TIPIDOCUMENTO
    Else
      tcPaga.NTSTabPages("tabPageVuoti").PageVisible = False
    End If
  End Sub


End Class
