''' <summary>
''' Override of the host's document-type entity: besides the type (TABTPBF) it keeps the line set-up of
''' the type (TABHHTPBF, "Impostazione righe") with the descriptions of its causale (xx_descaum, TABCAUM)
''' and category (xx_deshhct, TABHHCT). A new line takes the type shown on the form, asked with the
''' event "CODTPBF__:"; the lines are written after the type, and go with it when it is deleted.
''' </summary>
Public Class CLFVETPBF
    Inherits CLEVETPBF

    ''' <summary>Reads the line set-up of the type nCodice into dsShared "TABHHTPBF".</summary>
    Public Overridable Function ApriImpostazioneRighe(ByVal nCodice As Short) As Boolean
        Try
            Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT tabhhtpbf.*, tabcaum.tb_descaum AS xx_descaum, tabhhct.tb_deshhct AS xx_deshhct" &
                " FROM tabhhtpbf LEFT JOIN tabcaum ON tabcaum.codditt = tabhhtpbf.codditt AND tabcaum.tb_codcaum = tabhhtpbf.tbf_codcaum" &
                " LEFT JOIN tabhhct ON tabhhct.codditt = tabhhtpbf.codditt AND tabhhct.tb_codhhct = tabhhtpbf.tbf_codhhct" &
                " WHERE tabhhtpbf.codditt = @d AND tabhhtpbf.tbf_codtpbf = @c ORDER BY tabhhtpbf.tbf_progr", "@d", strDittaCorrente, "@c", nCodice)
            dt.TableName = "TABHHTPBF"
            If dsShared.Tables.Contains("TABHHTPBF") Then dsShared.Tables.Remove("TABHHTPBF")
            dsShared.Tables.Add(dt)
            ocldBase.SetTableDefaultValueFromDB("TABHHTPBF", dsShared)
            dt.Columns("codditt").DefaultValue = strDittaCorrente
            AddHandler dt.TableNewRow, AddressOf NuovaRiga
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>A new line belongs to the type the form shows.</summary>
    Private Sub NuovaRiga(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        Dim ev As New NTSEventArgs("CODTPBF__:", "")
        ThrowRemoteEvent(ev)
        e.Row("tbf_codtpbf") = NTSCShort(ev.RetValue)
    End Sub

    ''' <summary>Writes the type, then its lines; a deleted type takes its lines with it.</summary>
    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        Try
            Dim cancellati As List(Of Object) = dsShared.Tables(strNomeTabella).Rows.Cast(Of DataRow).Where(Function(r) r.RowState = DataRowState.Deleted).Select(Function(r) r("tb_codtpbf", DataRowVersion.Original)).ToList
            If Not MyBase.Salva(bDelete) Then Return False
            For Each c As Object In cancellati
                CLD__BASE.EseguiConParametri("DELETE FROM tabhhtpbf WHERE codditt = @d AND tbf_codtpbf = @c", "@d", strDittaCorrente, "@c", c)
            Next
            If dsShared.Tables.Contains("TABHHTPBF") AndAlso Not bDelete Then
                Return ocldBase.ScriviTabellaSemplice(strDittaCorrente, "TABHHTPBF", dsShared.Tables("TABHHTPBF"))
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function
End Class
