' Stand-in for the host's editor controls (NTSTextBox*, NTSLabel, NTSCheckBox, NTSComboBox, panels and
' tabs): the DevExpress stand-ins with the host's set-up calls (NTSSetParam*), the field they bind to
' (NTSDbField "table.column"), required fields, zooms, and ValidatedAndChanged.
Public Class NTSTextBox
    Inherits DevExpress.XtraEditors.ButtonEdit

    Private testoValidato As String = ""
    Public Property NTSDbField As String = ""
    Public Property NTSOldValue As String = ""
    Public Property NTSRichiesto As Boolean
    Private strZoom_P As String = ""
    Private lbZoom As Label
    ''' <summary>The box's zoom: a box with one shows the zoom button, which runs the form's zoom on the box.</summary>
    Public Property NTSZoom As String
        Get
            Return strZoom_P
        End Get
        Set(ByVal value As String)
            strZoom_P = value
            If value = "" OrElse lbZoom IsNot Nothing OrElse Multiline Then Return
            lbZoom = New Label With {.Text = "...", .Dock = If(TextAlign = HorizontalAlignment.Right, DockStyle.Left, DockStyle.Right), .Width = 16, .BorderStyle = BorderStyle.FixedSingle, .Cursor = Cursors.Hand, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter}
            AddHandler lbZoom.Click, Sub() PerformClick(Nothing)
            Controls.Add(lbZoom)
        End Set
    End Property
    Public Property NTSForzaVisZoom As Boolean
    Public Property NTSCaption As String = ""
    ''' <summary>A destination box's account box: the destinations listed are that account's.</summary>
    Public Property CliePerDestdiv As NTSTextBox
    Public Property nMaxLen As Integer
        Get
            Return MaxLength
        End Get
        Set(ByVal value As Integer)
            MaxLength = value
        End Set
    End Property
    Public oMenu As CLE__MENU

    ''' <summary>Raised after validation when the text differs from the one last validated.</summary>
    Public Event ValidatedAndChanged As EventHandler

    Protected Overrides Sub OnValidated(ByVal e As EventArgs)
        MyBase.OnValidated(e)
        If Text <> testoValidato Then
            ValoreValidato = testoValidato
            testoValidato = Text
            RaiseEvent ValidatedAndChanged(Me, e)
        End If
    End Sub
    ''' <summary>The text before the last change that was validated.</summary>
    Protected ValoreValidato As String = ""

    ''' <summary>
    ''' A text the code puts in a bound box whose field is still empty (a new record's default date)
    ''' goes to the field at once, as in the host; what is typed goes on leaving the box, as before.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Dim b As Binding = DataBindings("Text")
        If b Is Nothing OrElse Text = "" OrElse ContainsFocus OrElse FindForm() Is Nothing OrElse FindForm().ActiveControl Is Me Then Return
        Dim drv As DataRowView = If(b.BindingManagerBase Is Nothing OrElse b.BindingManagerBase.Position < 0, Nothing, TryCast(b.BindingManagerBase.Current, DataRowView))
        If drv Is Nothing OrElse drv(b.BindingMemberInfo.BindingField) IsNot DBNull.Value Then Return
        Try
            b.WriteValue()
        Catch
        End Try
    End Sub

    ''' <summary>Runs the validation as leaving the box would (Validating, Validated, ValidatedAndChanged).</summary>
    Public Function NTSValida() As Boolean
        Dim c As New System.ComponentModel.CancelEventArgs
        OnValidating(c)
        If c.Cancel Then Return False
        OnValidated(EventArgs.Empty)
        Return True
    End Function

    Public Sub NTSSetRichiesto()
        NTSRichiesto = True
    End Sub

    ''' <summary>The value as the database keeps it; set (a zoom's code) as if typed: the box validates it.</summary>
    Public Property NTSTextDB As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
            NTSValida()
        End Set
    End Property

    Public Sub NTSSetParamZoom(ByVal strZoom As String)
        If strZoom <> "" Then NTSZoom = strZoom
    End Sub

    Public Overloads Sub NTSSetParamTabe(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal nTipo As Integer, Optional ByVal bStr As Boolean = False)
        oMenu = Menu
        NTSCaption = strCaption
        NTSZoom = SytaVan.NTSZOOM.ZoomDiTipo(nTipo)
        If NTSZoomGestEvent Is Nothing OrElse lbGest IsNot Nothing Then Return
        lbGest = New Label With {.Text = "+", .Dock = DockStyle.Right, .Width = 16, .BorderStyle = BorderStyle.FixedSingle, .Cursor = Cursors.Hand, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter}
        AddHandler lbGest.Click, Sub() NTSZoomGestisci()
        Controls.Add(lbGest)
    End Sub
    Private lbGest As Label

    ''' <summary>The host's management of the box's code (the "+" button of a box whose NTSZoomGest is handled).</summary>
    Public Event NTSZoomGest(ByVal sender As Object, ByRef e As NTSEventArgs)

    ''' <summary>Raises NTSZoomGest as the manage button does: TipoEvento OPEN with a code in the box, NUOV without.</summary>
    Public Sub NTSZoomGestisci()
        Dim e As New NTSEventArgs(If(Text.Trim = "" OrElse Text.Trim = "0", "NUOV", "OPEN"), "")
        RaiseEvent NTSZoomGest(Me, e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
    End Sub

    Private Sub NTSTextBox_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Me.ButtonClick
        Dim f As FRM__CHIL = TryCast(FindForm(), FRM__CHIL)
        If f Is Nothing OrElse NTSZoom = "" Then Return
        Focus()
        f.NTSCallStandardZoom()
    End Sub
End Class

''' <summary>The host's lookup types of a box by table (NTSSetParamTabe): document types, accounts, destinations, carriers.</summary>
Public Enum NTSTab
    tabeAnag = 4
    tabeCodbf = 88
    tabeAnana = 89
    tabeVeic = 304
End Enum

''' <summary>The host's lookup types of a box (NTSSetParamTabe): articles, customer and supplier accounts.</summary>
Public Enum TBCodice
    ARTICOLO = 1
    CLI_FOR = 6
End Enum

Public Class NTSTextBoxStr
    Inherits NTSTextBox
    Public Enum MD_TYPE_TABE
        TIPO_ARTICO = 1
        TIPO_ANAGRA = 4
    End Enum

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bVuoto As Boolean = True)
        oMenu = Menu
        NTSCaption = strCaption
        If nMaxLen > 0 Then MaxLength = nMaxLen
    End Sub

    Public Property TextStr As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property
End Class

Public Class NTSTextBoxNum
    Inherits NTSTextBox

    Private lstAutocompletamento As ListaAutocompletamento

    ''' <summary>The autocompletion's list: it never takes the focus, which stays in the box being typed in.</summary>
    Private Class ListaAutocompletamento
        Inherits ListBox
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ''' <summary>
    ''' The host's autocompletion: letters typed in a code box with a zoom ask the form for the rows whose
    ''' description starts so (NTSGetDataAutocompletamento on the zoom's table), listed under the box while the
    ''' typing goes on; Down and Up move in the list, Enter or a click puts the code of the row chosen in the box.
    ''' </summary>
    Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
        MyBase.OnKeyUp(e)
        Dim f As FRM__CHIL = TryCast(FindForm(), FRM__CHIL)
        Dim ds As DataSet = Nothing
        If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Enter Then Return
        If f Is Nothing OrElse Not NTSZoom.StartsWith("ZOOM") OrElse Text.Trim = "" OrElse IsNumeric(Text) Then Return
        If Not f.NTSGetDataAutocompletamento(NTSZoom.Substring(4), Text.Trim, False, ds) OrElse ds Is Nothing Then Return
        If lstAutocompletamento Is Nothing Then
            lstAutocompletamento = New ListaAutocompletamento With {.DisplayMember = "descrizione", .ValueMember = "codice", .Width = 300, .Height = 120}
            AddHandler lstAutocompletamento.Click, Sub() ScegliAutocompletamento()
        End If
        f.Controls.Add(lstAutocompletamento)
        lstAutocompletamento.Location = f.PointToClient(PointToScreen(New System.Drawing.Point(0, Height)))
        lstAutocompletamento.DataSource = ds.Tables(0)
        lstAutocompletamento.Visible = ds.Tables(0).Rows.Count > 0
        lstAutocompletamento.BringToFront()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If lstAutocompletamento IsNot Nothing AndAlso lstAutocompletamento.Visible Then
            Select Case e.KeyCode
                Case Keys.Down : lstAutocompletamento.SelectedIndex = Math.Min(lstAutocompletamento.SelectedIndex + 1, lstAutocompletamento.Items.Count - 1) : e.Handled = True : Return
                Case Keys.Up : lstAutocompletamento.SelectedIndex = Math.Max(lstAutocompletamento.SelectedIndex - 1, 0) : e.Handled = True : Return
                Case Keys.Enter : ScegliAutocompletamento() : e.Handled = True : Return
            End Select
        End If
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If lstAutocompletamento IsNot Nothing Then lstAutocompletamento.Visible = False
        MyBase.OnLeave(e)
    End Sub

    Private Sub ScegliAutocompletamento()
        lstAutocompletamento.Visible = False
        If lstAutocompletamento.SelectedValue IsNot Nothing Then NTSTextDB = NTSCStr(lstAutocompletamento.SelectedValue)
    End Sub
    Public Enum MD_TYPE_TABE
        TIPO_ARTICO = 1
        TIPO_ANAGRA = 4
        TIPO_TABCAGE = 20
    End Enum

    Public Property NTSFormato As String = "0"
    ''' <summary>The designer's name of the number's format (NTSFormato).</summary>
    Public Property NTSFormat As String
        Get
            Return NTSFormato
        End Get
        Set(ByVal value As String)
            NTSFormato = value
        End Set
    End Property
    Public Property NTSMin As Decimal
    Public Property NTSMax As Decimal

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal strFormato As String, ByVal nLen As Integer, ByVal dMin As Decimal, ByVal dMax As Decimal)
        oMenu = Menu
        NTSCaption = strCaption
        NTSFormato = strFormato
        NTSMin = dMin
        NTSMax = dMax
        TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>The value as a whole number (0 when empty).</summary>
    Public Property TextInt As Integer
        Get
            Return NTSCInt(Text)
        End Get
        Set(ByVal value As Integer)
            Text = value.ToString
        End Set
    End Property


    ''' <summary>The value the box had when it was last validated.</summary>
    Public ReadOnly Property OldEditValue As Object
        Get
            Return ValoreValidato
        End Get
    End Property

    ''' <summary>The short set-up: a caption and a format, no range.</summary>
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal strFormato As String)
        NTSSetParam(Menu, strCaption, strFormato, 0, 0, 0)
    End Sub

    Public ReadOnly Property TextDec As Decimal
        Get
            Return NTSCDec(Text)
        End Get
    End Property

    ''' <summary>A number outside the range set by NTSSetParam, or no number, is refused.</summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim s As String = Text.Trim
        If s <> "" AndAlso (Not IsNumeric(s) OrElse ((NTSMin <> 0 OrElse NTSMax <> 0) AndAlso (NTSCDec(s) < NTSMin OrElse NTSCDec(s) > NTSMax))) Then
            NTSMessaggi.Mostra("Valore non valido per |" & NTSCaption & "|: da " & NTSMin & " a " & NTSMax, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            e.Cancel = True
            Return
        End If
        If s = "" Then Text = "0"
        MyBase.OnValidating(e)
    End Sub
End Class

Public Class NTSTextBoxData
    Inherits NTSTextBox

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, Optional ByVal bVuoto As Boolean = False)
        oMenu = Menu
        NTSCaption = strCaption
    End Sub

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal bVuoto As Boolean, ByVal strFormato As String, ByVal dMin As Date, ByVal dMax As Date)
        NTSSetParam(Menu, strCaption, bVuoto)
    End Sub

    ''' <summary>The date shown (Date.MinValue when empty); set as dd/MM/yyyy.</summary>
    Public Property TextData As Date
        Get
            Return NTSCDate(Text)
        End Get
        Set(ByVal value As Date)
            Text = If(value = Date.MinValue, "", value.ToString("dd/MM/yyyy"))
        End Set
    End Property

    ''' <summary>A text that is no date is refused.</summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Text.Trim <> "" AndAlso Not IsDate(Text) Then
            NTSMessaggi.Mostra("Data non valida: |" & Text & "|", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            e.Cancel = True
            Return
        End If
        If Text.Trim <> "" Then Text = CDate(Text).ToString("dd/MM/yyyy")
        MyBase.OnValidating(e)
    End Sub
End Class

Public Class NTSMemoBox
    Inherits NTSTextBox
    Public Sub New()
        Multiline = True
        ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    End Sub
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, Optional ByVal nMaxLen As Integer = 0)
        oMenu = Menu
        NTSCaption = strCaption
        If nMaxLen > 0 Then MaxLength = nMaxLen
    End Sub
End Class

Public Class NTSLabel
    Inherits Label
    Implements System.ComponentModel.ISupportInitialize
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
    Public Enum NTSBorderStyle
        None
        NTSNone
        NTSNotUsed
        Norm
        Campo
        Etched
        LineTop
        LineBottom
        Sunken
        ByTema
        Rectangle
        Graffa_Aperta
        Full
        SS
        FlatSolid
        LineFrame
        LineFrameAll
        Senza_bordo8
        Incassato
        RiKialzatoSk
        Solid
        Inset
        Flat
        FlatNoLeft
        SoloSinistro
        Raised3D
        FondoTrasparenteConMargini
        ClassicBorder3D
        NoBorder
        HotFlat
        Raised
        BottomLine
        BordeInferiore
        BordeBasso
        Blend
        FixedLower
        FixedRaised
        NTSDefault
        NTSLineRight
        NTSMemo
        NoDraw
        Text3D
        Embossed
        InsetBorder3D
        SunkenBorder3D
        Rect
        Ellipsis
        Panel3D
        ClientEdge
        LineLeftWithBorderInRight
        GroupBox
        MonetaryBox
        Solid3D
        flabBordoBottomRight
        flabBordor
        ALL
    End Enum
    Public Property NTSBordeStyle As NTSBorderStyle
    Public Property NTSDbField As String = ""
    Public Property Tooltip As String = ""

    ''' <summary>A caption (no border) sized for the host's font gets the room its text needs in this machine's font.</summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        If BorderStyle <> BorderStyle.None OrElse AutoSize OrElse Text = "" Then Return
        Dim p As System.Drawing.Size = GetPreferredSize(System.Drawing.Size.Empty)
        Size = New System.Drawing.Size(Math.Max(Width, p.Width), Math.Max(Height, p.Height))
    End Sub
End Class

Public Class NTSCheckBox
    Inherits DevExpress.XtraEditors.CheckEdit
    Public Enum NTSBorderStyle
        Raised3D
        ClassicBorder3D
        None
        Etched
        flabBordoBottomRight
        Top
        Flat
    End Enum
    Public Property NTSBordeStyle As NTSBorderStyle
    Public Property NTSDbField As String = ""
    Public Property NTSText As NTSCheckBox
        Get
            Return Me
        End Get
        Set(ByVal value As NTSCheckBox)
        End Set
    End Property
    ''' <summary>The value of the box's state: NTSSetParam's checked or unchecked value.</summary>
    Public ReadOnly Property NTSCheckedValue As String
        Get
            Return NTSCStr(If(Checked, Properties.ValueChecked, Properties.ValueUnchecked))
        End Get
    End Property
    Public Property NTSCheckValue As Object
        Get
            Return Properties.ValueChecked
        End Get
        Set(ByVal value As Object)
            Properties.ValueChecked = value
        End Set
    End Property
    Public Property NTSUnCheckValue As Object
        Get
            Return Properties.ValueUnchecked
        End Get
        Set(ByVal value As Object)
            Properties.ValueUnchecked = value
        End Set
    End Property
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal oChecked As Object, ByVal oUnchecked As Object)
        Properties.ValueChecked = oChecked
        Properties.ValueUnchecked = oUnchecked
        If strCaption <> "" Then Text = strCaption.Replace("&", "")
    End Sub
End Class

Public Class NTSRadioButton
    Inherits RadioButton
    Public Enum NTSBorderStyle
        ClassicBorder3D
    End Enum
    Public Property NTSBordeStyle As NTSBorderStyle
    Public ReadOnly Property Properties As New DevExpress.XtraEditors.EditProperties
    ''' <summary>The pictures' file names (blank: the plain radio button).</summary>
    Public Property NTSPictureChecked As String = ""
    Public Property NTSPictureUnchecked As String = ""
    Public Property NTSDbField As String = ""
    Public Property EditValue As Object
        Get
            Return Checked
        End Get
        Set(ByVal value As Object)
            Checked = CBool(If(value, False))
        End Set
    End Property
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String, Optional ByVal oValore As Object = Nothing)
        If strCaption <> "" Then Text = strCaption.Replace("&", "")
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Properties.Caption <> "" Then Text = Properties.Caption
    End Sub
End Class

Public Class NTSComboBox
    Inherits DevExpress.XtraEditors.ComboBoxEdit
    Public Property NTSDbField As String = ""
    Public Sub NTSSetParam(ByVal strCaption As String)
    End Sub
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String)
    End Sub
End Class

Public Class NTSButton
    Inherits DevExpress.XtraEditors.SimpleButton
    Public Property ImageText As String = ""
    Public Property NTSContextMenu As Object
End Class

Public Class NTSPanel
    Inherits DevExpress.XtraEditors.PanelControl
End Class

''' <summary>The host's list box: a list of lines in the font its Appearance gives.</summary>
Public Class NTSListBox
    Inherits ListBox
    Implements System.ComponentModel.ISupportInitialize
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        If Appearance.Font IsNot Nothing Then Font = Appearance.Font
    End Sub
End Class

Public Class NTSGroupBox
    Inherits DevExpress.XtraEditors.GroupControl
    Public Property ShowCaption As Boolean = True
End Class

Public Class NTSFlowLayoutPanel
    Inherits FlowLayoutPanel
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String)
    End Sub
End Class

Public Class NTSTabControl
    Inherits DevExpress.XtraTab.XtraTabControl

    ''' <summary>A page by its name, whatever the case.</summary>
    Public Function NTSTabPages(ByVal strNome As String) As NTSTabPage
        Return TabPages.OfType(Of NTSTabPage).FirstOrDefault(Function(p) String.Equals(p.Name, strNome, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Public Class NTSTabPage
    Inherits DevExpress.XtraTab.XtraTabPage
    Implements System.ComponentModel.ISupportInitialize
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
    Public Property Enable As Boolean
        Get
            Return Enabled
        End Get
        Set(ByVal value As Boolean)
            Enabled = value
        End Set
    End Property
End Class
