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
        Friend ReadOnly List As New List(Of Object)
        Public Function Add(item As Object) As Integer
            List.Add(item) : Return List.Count - 1
        End Function
        Public Sub AddRange(items As Object())
            List.AddRange(items)
        End Sub
        Public Sub Clear()
            List.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Friend ReadOnly List As New List(Of ImageComboBoxItem)
        Public Function Add(item As ImageComboBoxItem) As Integer
            List.Add(item) : Return List.Count - 1
        End Function
        Public Sub Clear()
            List.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As ImageComboBoxItem
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

    Public Class EditorButtonCollection
        Private ReadOnly List As New List(Of EditorButton)
        Public Sub AddRange(buttons As EditorButton())
            List.AddRange(buttons)
        End Sub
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
