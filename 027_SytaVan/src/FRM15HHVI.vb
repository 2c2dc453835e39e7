' Edits the rows of table TABHHVI one record at a time. Init creates the entity object through
' NTSIstanziaDll and initialises it; the Load handler then opens the data into dsHhvi and binds
' the controls through the dcHhvi BindingSource, and the toolbar handlers navigate, add, delete,
' restore, zoom and print. Navigation, new, print and closing all call Salva first, which offers
' to save pending changes and returns False on cancel or failure to stop the action. SetStato
' switches between state 1 (an existing row, with code and warehouse locked) and state 2 (a new
' row, editable), and nEditMode keeps the last state. Init must run before the form loads, because
' Load relies on oCleHhvi and oApp.
Partial Public Class FRM15HHVI : Inherits FRM__CHIL

    ''' <summary>
    ''' Backing values for the read-only properties below. Only Moduli_P is non-zero, and this class
    ''' never assigns any of them after initialisation.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    ''' <summary>
    ''' Set by Init. Load reads strParam from it: a "NUOV;" prefix asks for a new record, and any
    ''' other value is read from its sixth character on as a code to move to.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    Public oCleHhvi As CLE15HHVI
    ''' <summary>
    ''' Filled by oCleHhvi.Apri. Its TABHHVI table feeds dcHhvi, and its row count decides between
    ''' browse mode and starting a new record in Load, delete and restore.
    ''' </summary>
    Public dsHhvi As DataSet
    ''' <summary>
    ''' Holds the current position shared by every bound control and by the navigation, delete,
    ''' restore and zoom handlers.
    ''' </summary>
    Public dcHhvi As New BindingSource
    ''' <summary>
    ''' Last value passed to SetStato: 1 for an existing record, 2 for a new one. The description
    ''' field enables zoom only while this is 1.
    ''' </summary>
    Public nEditMode As Integer

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Sets glyphs, field prompts, formats, limits, zoom names and required flags, then passes
    ''' control to NTSScriptExec under the name InitControls. The whole body sits between
    ''' InitControlsBeginEndInit calls with False before and True after, and the closing call still
    ''' runs when setup fails.
    ''' </summary>
    Public Overridable Sub InitControls()
        Me.InitControlsBeginEndInit(Me, False)
        Try
            ' An error while assigning a glyph is swallowed so that field setup below still runs.
            ' Glyphs after the failing one stay unset.
            Try
                Me.tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                Me.tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
                Me.tlbPrimo.GlyphPath = oApp.ChildImageDir & "\movefirst.png"
                Me.tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                Me.tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
                Me.tlbUltimo.GlyphPath = oApp.ChildImageDir & "\movelast.png"
                Me.tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                Me.tlbStampavideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                Me.tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                Me.tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                Me.tlbPrecedente.GlyphPath = oApp.ChildImageDir & "\moveprevious.png"
                Me.tlbSuccessivo.GlyphPath = oApp.ChildImageDir & "\movenext.png"
                Me.tlbStampa2.GlyphPath = oApp.ChildImageDir & "\print.png"
                Me.tlbStampavideo2.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
            Catch ex As Exception
            End Try
            Me.tlbMain.NTSSetToolTip()

            edTb_codhhvi.NTSSetParam(oMenu, "Codice vitigno", "0", 4, 0, 9999)
            edTb_deshhvi.NTSSetParam(oMenu, "Descrizione vitigno", 30, False)
            edTb_codmaga.NTSSetParam(oMenu, "Codice magazzino", "0", 4, 1, 9999)
            edTb_codrmaf.NTSSetParam(oMenu, "Codice registro MAF", "0", 4, 1, 9999)
            edTb_descr2.NTSSetParam(oMenu, "Descrizione 2", 100, True)
            edTb_codesteso.NTSSetParam(oMenu, "Codice vitigno alfabetico", 20, True)
            ckTb_obsoleto.NTSSetParam(oMenu, "&Obsoleto", "S", "N")
            ' The four quantity fields share the application's quantity format and a limit of
            ' 99999999999.
            edTb_carper.NTSSetParam(oMenu, "Carichi periodo", oApp.FormatQta, 12, 0, 99999999999D)
            edTb_scarper.NTSSetParam(oMenu, "Scarichi periodo", oApp.FormatQta, 12, 0, 99999999999D)
            edTb_carprog.NTSSetParam(oMenu, "Carichi progressivi", oApp.FormatQta, 12, 0, 99999999999D)
            edTb_scarprog.NTSSetParam(oMenu, "Scarichi progressivi", oApp.FormatQta, 12, 0, 99999999999D)

            ' The description field carries the zoom over TABHHVI itself, which tlbZoom uses to
            ' jump to another record. The code field gets an empty zoom name.
            edTb_deshhvi.NTSForzaVisZoom = True
            edTb_codhhvi.NTSSetParamZoom("")
            edTb_deshhvi.NTSSetParamZoom("ZOOMTABHHVI")
            edTb_codmaga.NTSSetParamZoom("ZOOMTABMAGA")
            edTb_codrmaf.NTSSetParamZoom("ZOOMTABHHRM")

            edTb_codhhvi.NTSSetRichiesto()
            edTb_codmaga.NTSSetRichiesto()
            edTb_codrmaf.NTSSetRichiesto()
            edTb_deshhvi.NTSSetRichiesto()
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Stores the menu, application and call parameters and takes the company from Ditta, or from
    ''' the application when Ditta is empty. It then builds the designer components and creates the
    ''' entity from the server and net directories. Returns False, after an error message, when
    ''' creation fails, and also returns False when the entity's own Init fails.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        gctlTipoDoc = ""

        InitializeComponent()
        ' The designed size becomes the minimum, so the form cannot shrink below its layout.
        Me.MinimumSize = Me.Size

        Dim ErrExit As String = ""
        Dim oggetto As Object = Nothing

        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir,
           "BN15HHVI", "BE15HHVI",
           oggetto, ErrExit, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128049428565495938,
                     "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & ErrExit & "|"))
            Return False
        End If

        oCleHhvi = CType(oggetto, CLE15HHVI)
        ' The handler is attached before oCleHhvi.Init, so RemoteEvent raised during that
        ' initialisation already reaches GestisciEventiEntity.
        AddHandler oCleHhvi.RemoteEvent, AddressOf GestisciEventiEntity

        If Not oCleHhvi.Init(oApp, NTSScript, _
           oMenu.oCleComm, "TABHHVI", False, "", "") Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Opens the data. If rows exist, the form enters browse mode; otherwise it starts a new record
    ''' at once. Controls are bound only after that state is set, and any call parameters are
    ''' applied last.
    ''' </summary>
    Public Overridable Sub FRM15HHVI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' When Apri fails, the form closes without binding anything.
            If oCleHhvi.Apri(DittaCorrente, dsHhvi) Then
                dcHhvi.DataSource = dsHhvi.Tables("TABHHVI")
                dsHhvi.AcceptChanges()
                If dsHhvi.Tables("TABHHVI").Rows.Count > 0 Then
                    Call Me.SetStato(1)
                Else
                    Call tlbNuovo_ItemClick(Nothing, Nothing)
                End If
                Me.Bindcontrols()
                Me.GctlSetRoules()
                If Not oCallParams Is Nothing Then
                    ' With "NUOV;", no second new row is added when the only row is already an
                    ' added one, as happens when the table was empty a few lines above. Any other
                    ' strParam is matched from its sixth character: "ABCD;12" searches tb_codhhvi
                    ' for "12", and no match leaves the position unchanged.
                    If Strings.Left(oCallParams.strParam, 5) = "NUOV;" Then
                        If dsHhvi.Tables("TABHHVI").Rows.Count = 1 And
                           dsHhvi.Tables("TABHHVI").Rows(0).RowState =
                           DataRowState.Added Then
                        Else
                            Call tlbNuovo_ItemClick(Me, Nothing)
                        End If
                    Else
                        If Not Mid(oCallParams.strParam, 6) = "" Then
                            For i As Integer = 0 To dcHhvi.List.Count - 1
                                If CType(dcHhvi.Item(i), DataRowView) _
                                 ("tb_codhhvi").ToString = Mid(oCallParams.strParam, 6) Then
                                    dcHhvi.Position = i
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled whenever Salva returns False, so the form stays open with its edits
    ''' after a cancel or a failed check or save.
    ''' </summary>
    Public Overridable Sub FRM15HHVI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Not Me.Salva Then
                e.Cancel = True
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Releases the binding source and the dataset; errors during disposal are ignored.
    ''' </summary>
    Public Overridable Sub FRM15HHVI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            dcHhvi.Dispose()
            If Not dsHhvi Is Nothing Then dsHhvi.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each navigation handler runs Salva first, so moving off a changed record prompts the user,
    ''' and Cancel keeps them on it.
    ''' </summary>
    Public Overridable Sub tlbPrimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrimo.ItemClick
        Try
            If Not Me.Salva Then Exit Sub
            dcHhvi.MoveFirst()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbPrecedente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrecedente.ItemClick
        Try
            If Not Me.Salva Then Exit Sub
            dcHhvi.MovePrevious()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSuccessivo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSuccessivo.ItemClick
        Try
            If Not Me.Salva Then Exit Sub
            dcHhvi.MoveNext()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbUltimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbUltimo.ItemClick
        Try
            If Not Me.Salva Then Exit Sub
            dcHhvi.MoveLast()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Acts only once the current record is saved, discarded or unchanged. The entity adds a row,
    ''' the binding moves to the last position, state 2 unlocks the code fields and default values
    ''' are applied.
    ''' </summary>
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            If Me.Salva Then
                oCleHhvi.Nuovo()
                dcHhvi.MoveLast()
                Call Me.SetStato(2)
                Me.GctlApplicaDefaultValue(False)
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Call Me.Salva()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, the current row is removed through the binding source and the deletion
    ''' is committed with oCleHhvi.Salva(True). When it is the only row, bindings are cleared first
    ''' so the controls are not left bound to a table that becomes empty. If rows remain after
    ''' success, the form returns to browse mode; otherwise a new record is started and the controls
    ''' are rebound.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            If Windows.Forms.DialogResult.Yes = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128165218874725093,
                                                 "Cancellare il vitigno?")) Then
                If dsHhvi.Tables("TABHHVI").Rows.Count = 1 Then
                    Me.NTSFormClearDataBinding(Me)
                End If
                ' Captured before RemoveAt, since afterwards the position no longer refers to this
                ' row.
                Dim drCanc As DataRow = DirectCast(dcHhvi.Item(dcHhvi.Position), DataRowView).Row
                dcHhvi.RemoveAt(dcHhvi.Position)
                If oCleHhvi.Salva(True) Then
                    If dsHhvi.Tables("TABHHVI").Rows.Count > 0 Then
                        Call Me.SetStato(1)
                    Else
                        Call tlbNuovo_ItemClick(Nothing, Nothing)
                        Me.Bindcontrols()
                        Call Me.SetStato(2)
                    End If
                Else
                    ' On a failed delete, the removed row is put back and controls are rebound,
                    ' because the bindings may have been cleared above.
                    If drCanc.RowState = DataRowState.Deleted Then drCanc.RejectChanges()
                    ' Refreshes the bound controls for the restored row at the current position.
                    dcHhvi.ResetItem(dcHhvi.Position)
                    Me.Bindcontrols()
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing sender marks an internal call, such as Salva answering No, and skips the
    ''' confirmation prompt.
    ''' </summary>
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            Dim res As DialogResult
            If sender Is Nothing Then
                res = Windows.Forms.DialogResult.Yes
            Else
                res = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128161218583108793,
                              "Ripristinare le modifiche apportate al vitigno?"))
            End If
            If Windows.Forms.DialogResult.Yes = res Then
                If dsHhvi.Tables("TABHHVI").Rows.Count = 1 Then
                    Me.NTSFormClearDataBinding(Me)
                End If
                ' The entity restores data given the current position and the binding's filter. If
                ' the table ends up empty, a new record is started and the controls are rebound in
                ' state 2, as in the delete handler.
                oCleHhvi.Ripristina(dcHhvi.Position, dcHhvi.Filter)
                If dsHhvi.Tables("TABHHVI").Rows.Count > 0 Then
                    Call Me.SetStato(1)
                Else
                    Call tlbNuovo_ItemClick(Nothing, Nothing)
                    Me.Bindcontrols()
                    Call Me.SetStato(2)
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' With the description field focused, zoom works as a record finder. It refuses while changes
    ''' are pending; otherwise it runs ZOOMTABHHVI seeded with the current code and, if a different
    ''' code comes back, moves to the row holding it. In every other case, including a returned code
    ''' with no matching row, it falls through to the standard zoom.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            If Me.edTb_deshhvi.Focused Then
                Dim Param As New CLE__CLDP
                ' Runs before the RecordIsChanged test, in the same order as Salva.
                ValidaLastControl()
                If oCleHhvi.RecordIsChanged Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128167130727999437, "Salvare o ripristinare le modifiche prima di selezionare un nuovo vitigno"))
                    Exit Sub
                Else
                    NTSZOOM.strIn = edTb_codhhvi.Text
                    NTSZOOM.ZoomStrIn("ZOOMTABHHVI", DittaCorrente, Param)
                    If Not NTSZOOM.strIn = edTb_codhhvi.Text Then
                        For i As Integer = 0 To dcHhvi.List.Count - 1
                            If CType(dcHhvi.Item(i), DataRowView) _
                             ("tb_codhhvi").ToString = NTSZOOM.strIn Then
                                dcHhvi.Position = i
                                Exit Sub
                            End If
                        Next
                    End If
                End If
            End If
            Me.NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Destination 1 is passed here and 0 from the video button, and Stampa forwards it unchanged
    ''' to ReportPEInit. The two list buttons do the same with StampaElenco.
    ''' </summary>
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Call Me.Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampavideo.ItemClick
        Try
            Call Me.Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try
            ' Help is reached by simulating an F1 keypress, so the form's usual F1 handling runs.
            System.Windows.Forms.SendKeys.SendWait("{F1}")
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampa2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa2.ItemClick
        Try
            Call Me.StampaElenco(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampavideo2.ItemClick
        Try
            Call Me.StampaElenco(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the description or warehouse field turns zoom off, so the button is only active
    ''' while a zoomable field has focus.
    ''' </summary>
    Public Overridable Sub edTb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTb_deshhvi.Leave,
                                                                edTb_codmaga.Leave
        tlbZoom.Enabled = False
    End Sub

    ''' <summary>
    ''' Matches SetStato, which turns NTSForzaVisZoom off for the description field in state 2.
    ''' </summary>
    Public Overridable Sub edTb_deshhvi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTb_deshhvi.Enter
        If Me.nEditMode = 1 Then
            tlbZoom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The warehouse and register code fields always offer zoom, whatever the state.
    ''' </summary>
    Public Overridable Sub edTb_codmaga_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTb_codmaga.Enter, edTb_codrmaf.Enter
        tlbZoom.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears every binding, maps each control to its tabhhvi column, then rebinds the whole form
    ''' to dcHhvi. The xx_ columns feed the labels beside the warehouse and register codes, and the
    ''' checkbox binds through its NTSText child. The delete and restore handlers call it again
    ''' after the table is emptied and refilled.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            Me.NTSFormClearDataBinding(Me)
            Me.edTb_codhhvi.NTSDbField = "tabhhvi.tb_codhhvi"
            Me.edTb_deshhvi.NTSDbField = "tabhhvi.tb_deshhvi"
            Me.edTb_codmaga.NTSDbField = "tabhhvi.tb_codmaga"
            Me.lbXx_codmaga.NTSDbField = "tabhhvi.xx_codmaga"
            Me.edTb_codrmaf.NTSDbField = "tabhhvi.tb_codrmaf"
            Me.lbXx_codrmaf.NTSDbField = "tabhhvi.xx_codrmaf"
            Me.edTb_descr2.NTSDbField = "tabhhvi.tb_descr2"
            Me.edTb_codesteso.NTSDbField = "tabhhvi.tb_codesteso"
            Me.ckTb_obsoleto.NTSText.NTSDbField = "tabhhvi.tb_obsoleto"
            Me.edTb_carper.NTSDbField = "tabhhvi.tb_carper"
            Me.edTb_scarper.NTSDbField = "tabhhvi.tb_scarper"
            Me.edTb_carprog.NTSDbField = "tabhhvi.tb_carprog"
            Me.edTb_scarprog.NTSDbField = "tabhhvi.tb_scarprog"

            Me.NTSFormAddDataBinding(dcHhvi, Me)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when nothing changed, or when the user saved or discarded; False tells the
    ''' caller to stop. The focused control is validated first, then GctlControllaOutNotEqual and
    ''' the entity's TestPreSalva must both pass before the user is asked anything.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            Me.ValidaLastControl()
            If oCleHhvi.RecordIsChanged Then
                If Not GctlControllaOutNotEqual() Then
                    Salva = False : Exit Function
                End If
                If Not oCleHhvi.TestPreSalva() Then
                    Salva = False : Exit Function
                End If
                Select Case oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me,
                             128167832379378693, "Salvo il vitigno?"))
                    Case Windows.Forms.DialogResult.Cancel
                        Salva = False : Exit Function
                    Case Windows.Forms.DialogResult.Yes
                        ' A failed entity save keeps the record and its edits and reports False.
                        ' Saving passes False here, while the delete handler passes True.
                        If Not oCleHhvi.Salva(False) Then Salva = False : Exit Function
                        Call Me.SetStato(1)
                    Case Windows.Forms.DialogResult.No
                        ' Answering No restores the record through the restore handler with a
                        ' Nothing sender, so no second prompt appears, and Salva still returns
                        ' True.
                        Call tlbRipristina_ItemClick(Nothing, Nothing)
                End Select
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' Any exception is reported and turned into False, so callers such as FormClosing and
            ' the navigation handlers do not proceed.
            Salva = False
        End Try
    End Function

    ''' <summary>
    ''' State 1 locks the code and warehouse fields of an existing record and focuses the
    ''' description. Any other value, used here as 2, unlocks them for a new record and focuses the
    ''' code.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nSetStato As Integer)
        Try
            nEditMode = nSetStato
            If nSetStato = 1 Then
                edTb_codhhvi.Enabled = False
                edTb_codmaga.Enabled = False
                edTb_deshhvi.NTSForzaVisZoom = True
                edTb_deshhvi.Focus()
            Else
                edTb_codhhvi.Enabled = True
                edTb_codmaga.Enabled = True
                edTb_codhhvi.Focus()
                edTb_deshhvi.NTSForzaVisZoom = False
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Calls Salva first, then asks the menu to prepare BSVIHHVI.RPT for the application's company
    ''' with the given destination. A Nothing result ends the call. The result is a two-dimensional
    ''' array with one column per report: index 0 holds the report number used by both calls below,
    ''' and index 2 holds the selection formula, which is resolved against the form before each
    ''' report runs.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oRpt As Object
        Dim nRet As Integer = 0
        Dim strFormula As String = ""
        Try
            If Not Me.Salva Then Exit Sub
            strFormula = ""
            oRpt = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIHHVI", "Reports1", " ", 0, nDestin, _
                                                                            "BSVIHHVI.RPT", False, _
                                                                            "VITIGNI", False)
            If oRpt Is Nothing Then Exit Sub

            Dim nRep As Integer
            ' LBound and UBound on dimension 2 walk the report columns of the array.
            For nRep = LBound(oRpt, 2) To UBound(oRpt, 2)
                nRet = oMenu.PESetSelectionFormula(NTSCInt(CType(oRpt, Array).GetValue(0, nRep)), CrpeResolveFormula(Me, CType(oRpt, Array).GetValue(2, nRep), strFormula))
                nRet = oMenu.ReportPEVai(NTSCInt(CType(oRpt, Array).GetValue(0, nRep)))
            Next

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as Stampa, but with the Reports2 section, BSVIVIAR.RPT and the title "Vitigni -
    ''' Articoli".
    ''' </summary>
    Public Overridable Sub StampaElenco(ByVal nDestin As Integer)
        Dim oRpt As Object
        Dim nRet As Integer = 0
        Dim strFormula As String = ""
        Try
            If Not Me.Salva Then Exit Sub
            strFormula = ""
            oRpt = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIHHVI", "Reports2", " ", 0, nDestin, _
                                                                            "BSVIVIAR.RPT", False, _
                                                                            "Vitigni - Articoli", False)
            If oRpt Is Nothing Then Exit Sub

            Dim nRep As Integer
            For nRep = LBound(oRpt, 2) To UBound(oRpt, 2)
                nRet = oMenu.PESetSelectionFormula(NTSCInt(CType(oRpt, Array).GetValue(0, nRep)), CrpeResolveFormula(Me, CType(oRpt, Array).GetValue(2, nRep), strFormula))
                nRet = oMenu.ReportPEVai(NTSCInt(CType(oRpt, Array).GetValue(0, nRep)))
            Next

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

End Class
