' Stand-in for the DevExpress control suite (editor settings, "repository items"), built on WinForms.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend Apply As Action
        Private ro As Boolean
        Public Property AutoHeight As Boolean = True
        Public Property Name As String
        Public Property [ReadOnly] As Boolean
            Get
                Return ro
            End Get
            Set(value As Boolean)
                ' Only ReadOnly, Caption and SizeMode call Apply here, so other settings such as
                ' AutoHeight or BorderStyle change nothing on the editor, while DevExpress editors
                ' follow their repository item's settings.
                ro = value : Changed()
            End Set
        End Property
        Friend Sub Changed()
            If Apply IsNot Nothing Then Apply()
        End Sub
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so each setting is applied as soon as it
        ''' is made, unlike DevExpress, which holds updates until EndInit.
        ''' </summary>
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New MaskProperties
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ImageComboBoxItemCollection
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private cap As String
        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(value As String)
                cap = value : Changed()
            End Set
        End Property
        Public Property NullStyle As StyleIndeterminate
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItem
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property NullText As String
        Public Property SingleClick As Boolean
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private sm As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property SizeMode As PictureSizeMode
            Get
                Return sm
            End Get
            Set(value As PictureSizeMode)
                sm = value : Changed()
            End Set
        End Property
    End Class
End Namespace
