' Stand-in for the DevExpress control suite (editor items, buttons and masks), built on WinForms.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Flat
        HotFlat
        UltraFlat
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Combo
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
    End Enum

    Public Enum StyleIndeterminate
        Grayed
        Unchecked
    End Enum

    Public Class ComboBoxItemCollection
        Inherits List(Of Object)
    End Class

    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits List(Of ImageComboBoxItem)
    End Class

    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind argument is ignored and no Kind is kept in this stub, unlike DevExpress, where
        ''' it sets the button's Kind.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        RegEx
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace
