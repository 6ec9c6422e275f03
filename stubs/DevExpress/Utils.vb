' Stand-in for the DevExpress control suite (appearance and look-and-feel settings), built on WinForms.
Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        ''' <summary>
        ''' SkinName changes no painting in this stub, unlike DevExpress, which uses it to choose
        ''' the skin controls are drawn with.
        ''' </summary>
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class FormatInfo
        Public Property FormatString As String
        Public Property FormatType As FormatType
    End Class
End Namespace
