Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' One search condition of a search panel: a caption (Title) and a CTextEdit (Editor, directly in
    ''' Controls). CommonHelper.InitSearchPanel creates it; getSearchPnlSlimit reads it.
    ''' </summary>
    Public Class ucSearchEditString
        Inherits UserControl

        Private ReadOnly lblTitle As New Label() With {.Location = New Point(0, 3), .Size = New Size(100, 22),
                                                     .TextAlign = ContentAlignment.MiddleRight}
        Friend ReadOnly Editor As New CTextEdit() With {.Location = New Point(104, 3), .Size = New Size(140, 22)}
        ''' <summary>The column the condition filters.</summary>
        Friend FieldName As String = ""
        ''' <summary>"like" (contains) or "=".</summary>
        Friend SearchOperator As String = "like"

        Public Sub New()
            Size = New Size(250, 30)
            Controls.Add(lblTitle)
            Controls.Add(Editor)
        End Sub

        Public Property Title As String
            Get
                Return lblTitle.Text
            End Get
            Set(value As String)
                lblTitle.Text = value
            End Set
        End Property
    End Class

End Namespace
