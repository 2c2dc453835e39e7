' Drives a grid editor for the rows of table TABHHSZ. Init must run before the form loads. It
' creates the CLE__HHSZ entity from the BN__HHSZ/BE__HHSZ assemblies and initialises it. Load then
' asks the entity to fill dsHhsz and binds that table to grid grHhsz through the BindingSource
' dcHhsz. Edits made in the grid go back to the entity only through Salva. Salva prompts the user
' before the form closes and before a grid row is updated, so either can be vetoed. The toolbar
' handlers route new, delete, restore, zoom, help and exit actions to the grid or the entity.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.ComponentModel

Partial Public Class FRM__HHSZ

	Inherits SytaVan.FRM__CHIL

	' Moduli
	Public ReadOnly Property Moduli() As Integer
		Get
			Return Moduli_P
		End Get
	End Property
	Private Moduli_P As Integer = &H3FFFFFFF
	Public ReadOnly Property ModuliExt() As Integer
		Get
			Return ModuliExt_P
		End Get
	End Property
	Private ModuliExt_P As Integer = &H3FFFFFFF
	Public ReadOnly Property ModuliSup() As Integer
		Get
			Return ModuliSup_P
		End Get
	End Property
	Private ModuliSup_P As Integer = &H0
	Public ReadOnly Property ModuliSupExt() As Integer
		Get
			Return ModuliSupExt_P
		End Get
	End Property
	Private ModuliSupExt_P As Integer = &H0
	Public ReadOnly Property ModuliPtn() As Integer
		Get
			Return ModuliPtn_P
		End Get
	End Property
	Private ModuliPtn_P As Integer = &H0
	Public ReadOnly Property ModuliPtnExt() As Integer
		Get
			Return ModuliPtnExt_P
		End Get
	End Property
	Private ModuliPtnExt_P As Integer = &H0


	''' <summary>
	''' Set only by Init. Load, Salva and the toolbar handlers all dereference it, so the form must
	''' not load without a successful Init.
	''' </summary>
	Public oCleHhsz As CLE__HHSZ
	Public oCallParams As CLE__CLDP

	''' <summary>
	''' Used twice: once as the table name passed to the entity, and once to pick the bound table
	''' out of dsHhsz, so both must stay in step.
	''' </summary>
	Public strNomeTabella As String = "TABHHSZ"
	Public dsHhsz As DataSet
	''' <summary>
	''' Sits between the table and the grid. Its Position and Filter tell the entity which row to
	''' restore.
	''' </summary>
	Public dcHhsz As New BindingSource

	''' <summary>
	''' Returns False, without building the designer controls, when the entity cannot be created or
	''' initialised. Callers should then discard the form.
	''' </summary>
	Function Init( _
	 ByRef Menu As CLE__MENU, _
	 ByRef Param As CLE__CLDP, _
	 Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing _
	) As Boolean

		Dim strErr As String = ""
		Dim oEnt As Object = Nothing

		oMenu = Menu
		oApp = oMenu.App
		oCallParams = Param

		' An empty Ditta falls back to the application's current company.
		If Ditta <> "" Then
			DittaCorrente = Ditta
		Else
			DittaCorrente = oApp.Ditta
		End If

		If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN__HHSZ", "BE__HHSZ", oEnt, strErr, False, "", "") Then
			oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErr & "|"))
			Return False
		End If

		oCleHhsz = CType(oEnt, CLE__HHSZ)
		' Subscribed before the entity's own Init, so any RemoteEvent raised during that call is
		' already handled.
		AddHandler oCleHhsz.RemoteEvent, AddressOf GestisciEventiEntity

		If Not oCleHhsz.Init(oApp, NTSScript, oMenu.oCleComm, strNomeTabella, False, "", "") Then
			Return False
		End If

		Me.InitializeComponent()

		' Mimimum size dei controlli figli
		Me.MinimumSize = Me.Size

		Return True

	End Function


	Public Overridable Sub InitControls()

		InitControlsBeginEndInit(Me, False)

		Try

			' Glyph loading has its own empty Catch, so a missing image file leaves the button
			' without an icon instead of skipping the rest of the setup.
			Try

				tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
				tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
				tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
				tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
				tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
				tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"

			Catch ex As Exception

			End Try

			tlbMain.NTSSetToolTip()

			grvHhsz.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia Sottozona/Zona Amm. 6.18"))

			' The numbers are the maximum text lengths: 30 for the code and 200 for the
			' description fields.
			tb_codhhsz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 132688302250231212, "Codice"), 30, False)
			tb_deshhsz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descrizione"), 200, False)
			tb_desvino.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372741187, "Descr. vino"), 200, False)
			tb_tipozona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372581187, "Tipo zona"), 200, False)

			' Non modificare la sequenza dei controlli
			' Eseguo i controlli in sequenza da sinistra a destra e dall'alto verso il basso,
			' se alcuni controlli vengono disabilitati, devo saltarli

			tb_codhhsz.NTSSetRichiesto()
			tb_deshhsz.NTSSetRichiesto()

			' Runs after the built-in settings, so a script can override them.
			NTSScriptExec("InitControls", Me, Nothing)

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

		InitControlsBeginEndInit(Me, True)

	End Sub

	Public Overridable Sub FRM__HHSZ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Try

			InitControls()

			' If the entity cannot open the data, the form closes itself during Load.
			If Not oCleHhsz.Apri(DittaCorrente, dsHhsz) Then
				Me.Close()
				Exit Sub
			End If

			dcHhsz.DataSource = dsHhsz.Tables(strNomeTabella)
			' Marks the freshly loaded rows as unchanged before the grid is bound.
			dsHhsz.AcceptChanges()

			grHhsz.DataSource = dcHhsz

			Me.GctlSetRoules()

			If Not oCallParams Is Nothing Then

				' Eventuali azioni da fare nel caso di chiamata diretta al programma

			End If

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub FRM__HHSZ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

		Try

			' Cancelling the close keeps the form open when the user cancels the prompt or saving
			' fails.
			If Not Salva() Then
				e.Cancel = True
			End If

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub grvHhsz_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvHhsz.NTSFocusedRowChanged

		Try

			' A non-empty code locks the code column for that row;
			' otherwise enablement is left to GctlSetVisEnab.
			If Convert.ToString(grvHhsz.GetFocusedRowCellValue(tb_codhhsz)) <> "" Then
				tb_codhhsz.Enabled = False
			Else
				GctlSetVisEnab(tb_codhhsz, False)
			End If

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub grvHhsz_NTSBeforeRowUpdate(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvHhsz.NTSBeforeRowUpdate

		Try

			' Refusing the update keeps the grid on the edited row until it is saved or restored.
			If Not Salva() Then
				e.Allow = False
			End If

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick

		Try

			ValidaLastControl()
			grvHhsz.NTSNuovo("")

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick

		Try

			ValidaLastControl()

			' Does nothing when no row is focused, so the confirmation prompt is never shown.
			If grvHhsz.NTSGetCurrentDataRow Is Nothing Then
				Exit Sub
			End If

			If NTSChiediCancella(grvHhsz) = Windows.Forms.DialogResult.No Then
				Exit Sub
			End If

			' Passes True here, whereas the save path in Salva passes False.
			oCleHhsz.Salva(True)

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick

		Try

			' The flag is True only when the click came from a real sender, and False when the
			' handler is called directly with Nothing.
			If grvHhsz.NTSRipristinaRigaCorrenteBefore(dcHhsz, IIf(sender Is Nothing, False, True)) Then

				' Operazioni custom x ripristino
				oCleHhsz.Ripristina(dcHhsz.Position, dcHhsz.Filter)

				grvHhsz.NTSRipristinaRigaCorrenteAfter()

			End If

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

		Try

			NTSCallStandardZoom()

		Catch ex As Exception
			GestErr(ex, Me, "")
		End Try

	End Sub

	Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick

		Try

			' Guida
			NTSSendKeys.SendWait(0, "{F1}")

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

	Public Overridable Function Salva() As Boolean
		Try

			ValidaLastControl()

			' Yes saves and fails if the entity refuses. No discards the pending edits by
			' restoring the current row. Cancel stops the caller's action. Any other result counts
			' as success.
			Select Case NTSChiediSalva(grvHhsz, oCleHhsz.RecordIsChanged)
				Case Windows.Forms.DialogResult.Yes
					If Not oCleHhsz.Salva(False) Then
						Return False
					End If
				Case Windows.Forms.DialogResult.No
					' Restores the row at dcHhsz's current Position under its current Filter.
					oCleHhsz.Ripristina(dcHhsz.Position, dcHhsz.Filter)
				Case Windows.Forms.DialogResult.Cancel
					Return False
			End Select

			Return True

		Catch ex As Exception
			' The function has no Return after this handler, so an exception makes it return
			' False. This cancels the close or the row update.
			GestErr(ex, Me, "")
		End Try
	End Function


End Class
