Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports SytaVan.systemConstant
Imports SytaVan.CLN__STD
Imports SytaVan.CLSUT

Partial Public Class FRORETOTA
    Inherits SytaVan.FRMRETOTA
    ''' <summary>
    ''' Shadows hides any base member of the same name; the property below fills this field on first
    ''' read, and the setter can also assign it directly.
    ''' </summary>
    Public Shadows _oClfGsre As CLFREGSRE
    Public Property oClfGsre() As CLFREGSRE
        Get
            If _oClfGsre Is Nothing Then
                ' Cast once on first read and cached; later reads return the stored reference.
                _oClfGsre = CType(oCleGsre, CLFREGSRE)
            End If
            Return _oClfGsre
        End Get
        Set(ByVal Value As CLFREGSRE)
            ' Assigning Nothing makes the next read cast oCleGsre again.
            _oClfGsre = Value
        End Set
    End Property
#Region "Controls Definition Section"
    ''' <summary>
    ''' Stays 0 until InitializeComponent adds TabPageVuoti and stores the resulting tab count.
    ''' </summary>
    Private NumTabVuoti As Integer = 0

    Public WithEvents TabPageVuoti As NTSTabPage
    Public WithEvents pnPageVuoti As NTSPanel
    Public WithEvents cePageVuoti As NTSHHCVUO

    Public Overrides Sub InitializeComponent()
        Call MyBase.InitializeComponent()

        Me.TabPageVuoti = New NTSTabPage
        Me.pnPageVuoti = New NTSPanel
        Me.cePageVuoti = New NTSHHCVUO
        Me.TabPageVuoti.SuspendLayout()
        CType(Me.pnPageVuoti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPageVuoti.SuspendLayout()
        '
        ' TabPageVuoti
        '
        Me.TabPageVuoti.AllowDrop = True
        Me.TabPageVuoti.Controls.Add(Me.pnPageVuoti)
        Me.TabPageVuoti.Enable = True
        Me.TabPageVuoti.Name = "TabPageVuoti"
        Me.TabPageVuoti.Size = New System.Drawing.Size(738, 367)
        Me.TabPageVuoti.Text = "&9 - Vuoti"
        '
        ' pnPageVuoti
        '
        Me.pnPageVuoti.AllowDrop = True
        Me.pnPageVuoti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPageVuoti.Appearance.Options.UseBackColor = True
        Me.pnPageVuoti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPageVuoti.Controls.Add(Me.cePageVuoti)
        Me.pnPageVuoti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPageVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPageVuoti.Location = New System.Drawing.Point(0, 0)
        Me.pnPageVuoti.Name = "pnPageVuoti"
        Me.pnPageVuoti.Size = New System.Drawing.Size(738, 367)
        Me.pnPageVuoti.TabIndex = 84
        Me.pnPageVuoti.Text = "NtsPanel1"
        '
        ' cePageVuoti
        '
        Me.cePageVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cePageVuoti.FreeLayout = True
        Me.cePageVuoti.Location = New System.Drawing.Point(0, 0)
        Me.cePageVuoti.MinimumSize = New System.Drawing.Size(504, 294)
        Me.cePageVuoti.Name = "cePageVuoti"
        Me.cePageVuoti.Size = New System.Drawing.Size(802, 294)
        Me.cePageVuoti.strNomeCampo = ""
        Me.cePageVuoti.TabIndex = 0
        Me.tcPaga.TabPages.Add(Me.TabPageVuoti)

        Me.NumTabVuoti = Me.tcPaga.TabPages.Count

        Me.TabPageVuoti.ResumeLayout(False)
        CType(Me.pnPageVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPageVuoti.ResumeLayout(False)
    End Sub

    Public Overrides Sub InitControls()
        MyBase.InitControls()

        ' The calls with False and True bracket the parameter setup, and the closing call still
        ' runs when setup fails because the error is caught and passed to GestErr.
        InitControlsBeginEndInit(Me, False)
        Try
            Dim oClePar1 As New CLE__CLDP
            ' The panel receives oCleGsre through the ctlPar1 slot of a CLE__CLDP wrapper.
            oClePar1.ctlPar1 = oCleGsre

            Me.cePageVuoti.NTSSetParam(Me.oMenu, "VUO", "BNREGSRE", oClePar1)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overrides Sub tcPaga_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs)
        ' The base handler runs first, before the unload check, so it runs even while unloading.
        MyBase.tcPaga_SelectedPageChanged(sender, e)
        Try
            ' Nothing is refreshed while the form is unloading.
            If oCleGsre.bInUnload Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' NumTabVuoti holds the tab count right after this page was added, so minus one is
            ' this page's index.
            If e.Page.Equals(Me.tcPaga.TabPages(Me.NumTabVuoti - 1)) Then
                ''pagina Vuoti
                Me.cePageVuoti.lbXx_vuotideposito.Text = Me.oClfGsre.TestClienteVuoti()

                ' The label is filled from TestClienteVuoti before this display call runs.
                Me.PDB_VisualizzaCastellettoVuoti()
            End If

            ' This test is separate from the one above, so leaving this page recalculates totals
            ' whichever page comes next.
            If e.PrevPage.Equals(Me.tcPaga.TabPages(Me.NumTabVuoti - 1)) Then
                ' Bindings are cleared before the totals are recalculated and restored afterwards,
                ' so the controls show the new totals.
                NTSFormClearDataBinding(Me)
                Me.oClfGsre.CalcolaTotali()

                Me.Bindcontrols()
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            ' Restored even when an error was reported.
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

End Class
