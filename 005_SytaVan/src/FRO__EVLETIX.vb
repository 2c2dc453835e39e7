' Adapts an inherited lookup form to the lookup name held in strNomeZoom. For "ZOOMDOPIGP" it adds
' a row-colour column and appends a suffix to the window title. For "ZOOMTABHHDC" it adds six
' columns to the grid and sets their captions and formats. When a row is chosen, it copies that
' row's year into oParam before the base selection logic runs.
#Region " Imports "
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
#End Region

Partial Public Class FRO__EVLETIX : Inherits FRM__EVLETIX

    Public _oClfEvletix As CLF__EVLETIX
    Public Property oClfEvletix As CLF__EVLETIX
        Get
            ' Cast lazily from oCleEvletix on first read; setting Nothing makes the next read
            ' cast again.
            If _oClfEvletix Is Nothing Then _oClfEvletix = CType(Me.oCleEvletix, CLF__EVLETIX)
            Return _oClfEvletix
        End Get
        Set(value As CLF__EVLETIX)
            _oClfEvletix = value
        End Set
    End Property

    Public Overrides Sub InitControls()
        MyBase.InitControls()

        ' The False and True calls bracket the column setup. Errors are caught and passed to
        ' GestErr rather than rethrown, so the closing call still runs after a failure.
        InitControlsBeginEndInit(Me, False)

        Try

            If strNomeZoom = "ZOOMDOPIGP" Then
                grvZoom.AddColumnBackColor("backcolor_row")
            End If

            If strNomeZoom = "ZOOMTABHHDC" Then
                Me.grvZoom.Columns.Add(Me.tb_annodist)
                Me.grvZoom.Columns.Add(Me.tb_datadist)
                Me.grvZoom.Columns.Add(Me.tb_datasped)
                Me.grvZoom.Columns.Add(Me.tb_commento)
                Me.grvZoom.Columns.Add(Me.tb_codvett)
                Me.grvZoom.Columns.Add(Me.xx_codvett)

                ' Captions come through oApp.Tr, with the Italian text as the fallback for each
                ' translation key.
                Me.tb_commento.NTSSetParamSTR(oMenu, oApp.Tr(Me, 131568669187279483, "Commento"), 0, True, True)
                Me.xx_codvett.NTSSetParamSTR(oMenu, oApp.Tr(Me, 131568669187279484, "Nome vettore"), 0, True, True)

                Me.tb_annodist.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131568669187279485, "Anno distinta"), "0", 4)
                Me.tb_codvett.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131568669187279486, "Vettore"), "0", 4)
                Me.tb_datadist.NTSSetParamDATA(oMenu, oApp.Tr(Me, 131568669187279487, "Data distinta"), True)
                Me.tb_datasped.NTSSetParamDATA(oMenu, oApp.Tr(Me, 131568669187279488, "Data spedizione"), True)
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overrides Sub CaricaTitoloForm()

        ' The base call runs first so that the suffix is appended to the title it sets, rather
        ' than being overwritten by it.
        MyBase.CaricaTitoloForm()

        Try
            If strNomeZoom = "ZOOMDOPIGP" Then
                Me.Text = Me.Text & oApp.Tr(Me, 131739573497774834, " - Codici DOP-IGP")
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overrides Sub cmdSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If grvZoom.NTSGetCurrentDataRow IsNot Nothing Then
                ' The year is stored before the base handler runs, so it is in place by the time
                ' the selection completes. With no current row, oParam.nAnno keeps its old value.
                If strNomeZoom = "ZOOMTABHHDC" Then
                    oParam.nAnno = NTSCInt(grvZoom.NTSGetCurrentDataRow()("tb_annodist"))
                End If
            End If

            MyBase.cmdSeleziona_Click(sender, e)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

End Class
