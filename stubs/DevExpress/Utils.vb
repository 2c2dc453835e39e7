' Stand-in for DevExpress.Utils: the enums and appearance options the designers set.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    Public Class TextOptions
        Public Property WordWrap As WordWrap
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    Public Class AppearanceObject
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor As System.Drawing.Color
        Public Property ForeColor As System.Drawing.Color
        Public Property Font As System.Drawing.Font
    End Class
End Namespace

Namespace DevExpress.Utils.Controls
    ''' <summary>DevExpress's base class of its controls; here the member the designers set through it, which the editors (on TextBox) implement.</summary>
    Public Interface ControlBase
        Property Cursor As System.Windows.Forms.Cursor
    End Interface
End Namespace
