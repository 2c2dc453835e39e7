' Stand-in for the host's tool bar controls: the DevExpress bar manager, bar and items, with the
' host's extras (an item's image file, tool tips).
Public Class NTSBarManager
    Inherits DevExpress.XtraBars.BarManager
    Public Sub New()
    End Sub
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Class NTSBar
    Inherits DevExpress.XtraBars.Bar

    ''' <summary>The host shows each item's caption as its tool tip: the stand-in's tool strip already does.</summary>
    Public Sub NTSSetToolTip()
    End Sub
End Class

Public Class NTSBarButtonItem
    Inherits DevExpress.XtraBars.BarButtonItem
    Private glyphPath_P As String = ""

    Public Property NTSShortcut As Keys

    ''' <summary>The image file of the item: loaded when it exists, else the designer's image stays.</summary>
    Public Property GlyphPath As String
        Get
            Return glyphPath_P
        End Get
        Set(ByVal value As String)
            glyphPath_P = value
            Dim p As String = value.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If IO.File.Exists(p) Then Glyph = System.Drawing.Image.FromFile(p)
        End Set
    End Property
End Class

Public Class NTSBarSubItem
    Inherits DevExpress.XtraBars.BarSubItem
    Private glyphPath_P As String = ""
    Public Property GlyphPath As String
        Get
            Return glyphPath_P
        End Get
        Set(ByVal value As String)
            glyphPath_P = value
        End Set
    End Property
End Class

Public Class NTSBarMenuItem
    Inherits DevExpress.XtraBars.BarButtonItem
    ''' <summary>An item shown as a check box: a click turns Checked over.</summary>
    Public Property NTSIsCheckBox As Boolean
    Public Property Checked As Boolean
    Public Sub New()
        AddHandler ItemClick, Sub() If NTSIsCheckBox Then Checked = Not Checked
    End Sub
End Class
