' Stand-in for the DevExpress editor and container controls, each on its System.Windows.Forms
' counterpart: text, button, check, combo and memo editors, panels, group boxes and tab pages.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors
    Public Class EditProperties
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public ReadOnly Property AppearanceFocused As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New DevExpress.Utils.AppearanceObject
        Public Property DropDownRows As Integer = 7
        Public Property Caption As String = ""
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
        Public Property PictureChecked As System.Drawing.Image
        Public Property PictureUnchecked As System.Drawing.Image
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        ''' <summary>
        ''' This stub never applies the mask, so any text may be typed. A DevExpress editor limits
        ''' input to EditMask.
        ''' </summary>
        Public Property Mask As New MaskProperties
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
    End Class
    Public Class ImageOptions
        Public Property ImageChecked As System.Drawing.Image
        Public Property ImageUnchecked As System.Drawing.Image
    End Class
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    ''' <summary>A text editor: a TextBox whose value is EditValue.</summary>
    Public Class BaseEdit
        Inherits TextBox
        Implements DevExpress.Utils.Controls.ControlBase, ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Properties As New EditProperties
        ''' <summary>The error the editor shows beside its value ("" none).</summary>
        Public Property ErrorText As String = ""
        Private Property CursorBase As Cursor Implements DevExpress.Utils.Controls.ControlBase.Cursor
            Get
                Return Cursor
            End Get
            Set(ByVal value As Cursor)
                Cursor = value
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' In this stub the getter always returns the text as a string, and Nothing or DBNull is
        ''' stored as "". A DevExpress editor's EditValue keeps the object assigned, such as a
        ''' number or DBNull, until the user changes it.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString)
            End Set
        End Property
        ''' <summary>Raised as the text changes, before EditValueChanged: a handler may change the new value or cancel it.</summary>
        Public Event EditValueChanging As DevExpress.XtraEditors.Controls.ChangingEventHandler
        Private testoPrima As String = ""
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If EditValueChangingEvent IsNot Nothing AndAlso Text <> testoPrima Then
                Dim c As New DevExpress.XtraEditors.Controls.ChangingEventArgs(testoPrima, Text)
                RaiseEvent EditValueChanging(Me, c)
                Dim nuovo As String = If(c.Cancel, testoPrima, Convert.ToString(c.NewValue))
                If nuovo <> Text Then
                    testoPrima = nuovo
                    Text = nuovo
                    Return
                End If
            End If
            testoPrima = Text
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
        ''' <summary>The text as its binding last showed or wrote it: an editor left with it unchanged writes nothing back, as the host's do.</summary>
        Private testoLegato As String = ""
        Public Sub New()
            AddHandler DataBindings.CollectionChanged, Sub(s, e)
                                                           testoLegato = Text
                                                           If e.Action = CollectionChangeAction.Add Then AddHandler CType(e.Element, Binding).BindingComplete, Sub(sb, eb) If eb.BindingCompleteState = BindingCompleteState.Success Then testoLegato = Text
                                                       End Sub
        End Sub
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Dim b As Binding = DataBindings("Text")
            Dim bInvariato As Boolean = b IsNot Nothing AndAlso b.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation AndAlso Text = testoLegato
            If bInvariato Then b.DataSourceUpdateMode = DataSourceUpdateMode.Never
            Try
                MyBase.OnValidating(e)
            Finally
                If bInvariato Then b.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation
            End Try
        End Sub
        ''' <summary>Typed text takes the place of a text that is only blanks (a new record's or a window's empty code).</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Text <> "" AndAlso Text.Trim = "" Then SelectAll()
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
        Public Sub PerformClick(ByVal button As DevExpress.XtraEditors.Controls.EditorButton)
            RaiseEvent ButtonClick(Me, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New EditProperties
        Public Property EditValue As Object
            Get
                Return If(Checked, Properties.ValueChecked, Properties.ValueUnchecked)
            End Get
            Set(ByVal value As Object)
                Checked = value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso (value.Equals(Properties.ValueChecked) OrElse value.ToString = Properties.ValueChecked.ToString)
            End Set
        End Property
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Properties.Caption <> "" Then Text = Properties.Caption
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Public ReadOnly Property Properties As New EditProperties
        ''' <summary>Each combo keeps its own choice, also when several are given one list (DataSource) to show.</summary>
        Public Sub New()
            ' In this stub the combo is always a drop-down list that takes no typed text, and it
            ' never shows Properties.Items: its entries come only through Items or DataSource. A
            ' DevExpress ComboBoxEdit lists Properties.Items and allows typing by default.
            DropDownStyle = ComboBoxStyle.DropDownList
            BindingContext = New BindingContext
        End Sub
        Public Property EditValue As Object
            Get
                Return If(SelectedValue, SelectedItem)
            End Get
            Set(ByVal value As Object)
                If ValueMember <> "" Then SelectedValue = value Else SelectedItem = value
            End Set
        End Property
        ''' <summary>A value given as text finds the item of that number too, as .NET's list does (Mono's matches the type).</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(ByVal value As Object)
                Dim t As Type = If(Items.Count = 0 OrElse ValueMember = "", Nothing, FilterItemOnProperty(Items(0), ValueMember)?.GetType)
                If TypeOf value Is String AndAlso t IsNot Nothing AndAlso t IsNot GetType(String) AndAlso IsNumeric(value) Then value = Convert.ChangeType(value, t)
                MyBase.SelectedValue = value
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel (as in DevExpress) drawn as a group box: a frame with its caption on top.</summary>
    Public Class GroupControl
        Inherits PanelControl
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Overrides ReadOnly Property DisplayRectangle As System.Drawing.Rectangle
            Get
                Dim r As System.Drawing.Rectangle = ClientRectangle
                Return New System.Drawing.Rectangle(r.X + 3, r.Y + Font.Height + 3, Math.Max(0, r.Width - 6), Math.Max(0, r.Height - Font.Height - 6))
            End Get
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            GroupBoxRenderer.DrawGroupBox(e.Graphics, ClientRectangle, Text, Font, VisualStyles.GroupBoxState.Normal)
        End Sub
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Public Property TileIndex As Integer
        Public Property Tile As Object
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        ''' <summary>A button lower than 23 pixels shows its text too (Mono's button leaves it out).</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Height < 23 AndAlso Text <> "" Then TextRenderer.DrawText(e.Graphics, Text.Replace("&", ""), Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoClipping)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance
        ''' <summary>
        ''' This stub never reads PageEnabled, so a page set to False can still be opened and
        ''' edited. DevExpress disables the page.
        ''' </summary>
        Public Property PageEnabled As Boolean = True
        Private tabProprietario As TabControl
        ''' <summary>A hidden page leaves its tab control's pages and comes back when shown again.</summary>
        Public Property PageVisible As Boolean
            Get
                Return Parent IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If Not value AndAlso TypeOf Parent Is TabControl Then
                    tabProprietario = CType(Parent, TabControl)
                    tabProprietario.TabPages.Remove(Me)
                ElseIf value AndAlso Parent Is Nothing AndAlso tabProprietario IsNot Nothing Then
                    tabProprietario.TabPages.Add(Me)
                End If
            End Set
        End Property
    End Class
    Public Class PageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property PageClient As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As TabPage
        Public ReadOnly Property Page As TabPage
        Public Sub New(ByVal prevPage As TabPage, ByVal page As TabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
    End Class
    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private paginaPrec As TabPage
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim prec As TabPage = paginaPrec
            paginaPrec = SelectedTab
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prec, SelectedTab))
        End Sub
        ''' <summary>The page left is the previous one, also at the first switch (a page chosen before the control was shown raises nothing).</summary>
        Protected Overrides Sub OnDeselecting(ByVal e As TabControlCancelEventArgs)
            paginaPrec = e.TabPage
            MyBase.OnDeselecting(e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Public Property SelectedTabPage As TabPage
            Get
                Return SelectedTab
            End Get
            Set(ByVal value As TabPage)
                SelectedTab = value
            End Set
        End Property
    End Class
End Namespace
