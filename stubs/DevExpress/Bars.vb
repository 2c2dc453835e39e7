' Stand-in for DevExpress.XtraBars: the bar manager shows its bars as a tool strip on its form, sub
' items as drop-down menus, and raises ItemClick on a click or on the item's shortcut key.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum
    Public Enum BarItemPaintStyle
        [Standard]
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As Object
        Public Sub New(ByVal item As BarItem, ByVal link As Object)
            Me.Item = item
            Me.Link = link
        End Sub
    End Class

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        ''' <summary>
        ''' The second key is ignored in this stub, so the first key alone runs the item. DevExpress
        ''' treats the two keys as one shortcut typed in two steps.
        ''' </summary>
        Public Sub New(ByVal key As Keys, ByVal secondKey As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' In this stub userDefine and visible are ignored, so a link built with visible False
        ''' still shows. DevExpress hides such a link.
        ''' </summary>
        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal beginGroup As Boolean, ByVal item As BarItem, ByVal visible As Boolean)
            Me.New(item, beginGroup)
        End Sub
    End Class

    Public Enum BarLinkUserDefines
        None = 0
    End Enum

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
        Public Shadows Sub AddRange(ByVal items As LinkPersistInfo())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class BarItem
        Inherits Component

        Private caption_P As String = ""
        Private enabled_P As Boolean = True
        Private visible_P As Boolean = True
        ' The tool strip entries that show this item, kept in step with its caption and state.
        Friend ReadOnly Shown As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' This stub never shows the hint, because an entry's tooltip is only its caption and
        ''' shortcut key. DevExpress shows the hint as the item's tooltip.
        ''' </summary>
        Public Property Hint As String = ""
        ''' <summary>
        ''' Neither image is ever drawn in this stub. DevExpress bars show the item's glyph beside
        ''' or in place of its caption.
        ''' </summary>
        Public Property Glyph As System.Drawing.Image
        Public Property LargeGlyph As System.Drawing.Image
        Public Property ItemShortcut As BarShortcut
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Manager As BarManager

        Public Property Caption As String
            Get
                Return caption_P
            End Get
            Set(ByVal value As String)
                caption_P = value
                For Each t As ToolStripItem In Shown
                    t.Text = value
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return enabled_P
            End Get
            Set(ByVal value As Boolean)
                enabled_P = value
                For Each t As ToolStripItem In Shown
                    t.Enabled = value
                Next
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return visible_P
            End Get
            Set(ByVal value As Boolean)
                visible_P = value
                For Each t As ToolStripItem In Shown
                    t.Visible = value
                Next
            End Set
        End Property

        ''' <summary>
        ''' In this stub, OnlyInCustomizing and OnlyInRuntime both leave the item visible and read
        ''' back as Always. In DevExpress an OnlyInCustomizing item is hidden at run time.
        ''' </summary>
        Public Property Visibility As BarItemVisibility
            Get
                Return If(Visible, BarItemVisibility.Always, BarItemVisibility.Never)
            End Get
            Set(ByVal value As BarItemVisibility)
                Visible = (value <> BarItemVisibility.Never)
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click of the user does, when the item is enabled.</summary>
        Public Sub PerformClick()
            If Enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As Integer
        ''' <summary>
        ''' ButtonStyle and Down change nothing shown in this stub. DevExpress draws a check-style
        ''' button pressed while Down is True.
        ''' </summary>
        Public Property Down As Boolean
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        ''' <summary>The sub-menu's items, as links: an item added shows at the end.</summary>
        Public ReadOnly Property ItemLinks As New BarItemLinks(Me)
    End Class

    Public Class BarItemLinks
        Private ReadOnly owner As BarSubItem
        Public Sub New(ByVal o As BarSubItem)
            owner = o
        End Sub
        ''' <summary>
        ''' In this stub, a link added after the tool strip has been built never shows, because Show
        ''' builds the entries once. DevExpress adds the link to the menu at once.
        ''' </summary>
        Public Sub Add(ByVal item As BarItem)
            owner.LinksPersistInfo.Add(New LinkPersistInfo(item))
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property UseWholeRow As Boolean
        Public Property AllowRename As Boolean
        Public Property DisableCustomization As Boolean
        Public Property MultiLine As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        ''' <summary>
        ''' This stub reads neither DockStyle nor Visible, and puts every bar's links on one strip
        ''' at the form's top. DevExpress docks each bar where its DockStyle says and hides a bar
        ''' whose Visible is False.
        ''' </summary>
        Public Property DockStyle As BarDockStyle
        Public Property Text As String = ""
        Public Property FloatLocation As System.Drawing.Point
        Public Property Visible As Boolean = True
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    Public Class BarDockControl
        Inherits Control
        Public Property CausesValidation2 As Boolean
        Public Property Manager As BarManager
        Public Sub New()
            Size = New System.Drawing.Size(0, 0)
        End Sub
        ''' <summary>The manager's tool strip takes the dock area's place: the area itself keeps no size.</summary>
        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, 0, 0, specified)
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private form_P As Control
        Private strip As ToolStrip

        Public Property AllowCustomization As Boolean
        Public Property AllowQuickCustomization As Boolean
        Public Property AllowShowToolbarsPopup As Boolean
        Public Property MaxItemId As Integer
        Public Property Images As Object
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As Control
            Get
                Return form_P
            End Get
            Set(ByVal value As Control)
                form_P = value
                If TypeOf value Is System.Windows.Forms.Form Then
                    Dim f As System.Windows.Forms.Form = CType(value, System.Windows.Forms.Form)
                    f.KeyPreview = True
                    AddHandler f.KeyDown, AddressOf FormKeyDown
                    Manager(f) = Me
                    AddHandler f.Disposed, Sub() Manager.Remove(f)
                    AddHandler f.Load, Sub() Show()
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>A new item's id: the next after MaxItemId.</summary>
        Public Function GetNewItemId() As Integer
            MaxItemId += 1
            Return MaxItemId
        End Function

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Show()
        End Sub

        ''' <summary>
        ''' Builds the tool strip of the bars on the form, once, as wide as the form: laid out first at its
        ''' default width, Mono leaves the buttons it brings back from the overflow menu where that menu drew them.
        ''' </summary>
        Private Sub Show()
            If strip IsNot Nothing OrElse form_P Is Nothing Then Return
            For Each b As BarItem In Items
                b.Manager = Me
            Next
            strip = New ToolStrip With {.Dock = System.Windows.Forms.DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Width = form_P.ClientSize.Width}
            For Each bar As Bar In Bars
                For Each link As LinkPersistInfo In bar.LinksPersistInfo
                    If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    strip.Items.Add(MakeEntry(link.Item, False))
                Next
            Next
            form_P.Controls.Add(strip)
        End Sub

        Private Function MakeEntry(ByVal item As BarItem, ByVal inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem
            If TypeOf item Is BarSubItem Then
                Dim d As New ToolStripDropDownButton(item.Caption)
                For Each link As LinkPersistInfo In CType(item, BarSubItem).LinksPersistInfo
                    If link.BeginGroup AndAlso d.DropDownItems.Count > 0 Then d.DropDownItems.Add(New ToolStripSeparator)
                    d.DropDownItems.Add(MakeEntry(link.Item, True))
                Next
                t = d
            ElseIf inMenu Then
                t = New ToolStripMenuItem(item.Caption)
                AddHandler t.Click, Sub() item.PerformClick()
            Else
                t = New ToolStripButton(item.Caption)
                AddHandler t.Click, Sub() item.PerformClick()
            End If
            t.Name = item.Name
            t.Enabled = item.Enabled
            t.Visible = item.Visible
            If item.ItemShortcut IsNot Nothing Then t.ToolTipText = item.Caption & " (" & item.ItemShortcut.Key.ToString & ")"
            item.Shown.Add(t)
            Return t
        End Function

        Private Shared ReadOnly Manager As New Dictionary(Of Control, BarManager)

        ''' <summary>
        ''' Runs the item of the form's bars whose shortcut is keyData (for the form's ProcessCmdKey, which
        ''' sees the keys typed in a grid cell too); False when no item has it.
        ''' </summary>
        Public Shared Function EseguiScorciatoia(ByVal form As Control, ByVal keyData As Keys) As Boolean
            Dim m As BarManager = Nothing
            If form Is Nothing OrElse Not Manager.TryGetValue(form, m) Then Return False
            For Each b As BarItem In m.Items
                If b.ItemShortcut IsNot Nothing AndAlso b.ItemShortcut.Key = keyData AndAlso b.Visible Then
                    b.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function

        Private Sub FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            For Each b As BarItem In Items
                If b.ItemShortcut IsNot Nothing AndAlso b.ItemShortcut.Key = e.KeyData AndAlso b.Visible Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    b.PerformClick()
                    Exit For
                End If
            Next
        End Sub
    End Class
End Namespace
