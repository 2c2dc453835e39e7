' Stand-in for DevExpress.XtraEditors: repository items (the cell editors a grid column can carry),
' their buttons, and the plain editor controls, built on System.Windows.Forms.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Combo
        Ellipsis
        Down
        Up
        Redo
        Undo
        OK
        Close
        Delete
        Plus
        Minus
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum CheckStyles
        Standard
        Style1
        UserDefined
        Radio
        Style14
        Style16
        Style9
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Sub New()
            Kind = ButtonPredefines.Ellipsis
        End Sub
        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
        Public Shadows Sub AddRange(ByVal buttons As EditorButton())
            MyBase.AddRange(buttons)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    ''' <summary>The value an editor is about to take (NewValue may be changed) and the one it had.</summary>
    Public Class ChangingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
    End Class
    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)

    Public Class ComboBoxItemCollection
        Inherits List(Of Object)
        Public Shadows Sub AddRange(ByVal items As Object())
            MyBase.AddRange(items)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        ''' <summary>
        ''' Nothing in these stubs reads ReadOnly or Enabled, so an editor or grid column carrying
        ''' this item can still be edited. DevExpress blocks editing when ReadOnly is True or
        ''' Enabled is False.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        ''' <summary>
        ''' MaxLength and PasswordChar are read nowhere in these stubs. DevExpress uses them to
        ''' limit the typed length and to mask the characters typed.
        ''' </summary>
        Public Property MaxLength As Integer
        Public Property PasswordChar As Char
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
        Public Event ButtonClick As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
        Public Sub PerformButtonClick(ByVal sender As Object, ByVal button As DevExpress.XtraEditors.Controls.EditorButton)
            RaiseEvent ButtonClick(sender, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection
    End Class

    ''' <summary>A drop-down over a list: shows DisplayMember, stores ValueMember.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property Caption As String = ""
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class
End Namespace
