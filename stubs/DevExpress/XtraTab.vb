' Stand-in for the DevExpress control suite (tab control), built on WinForms.
Namespace DevExpress.XtraTab
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private pending As XtraTabPage
        ''' <summary>
        ''' Only stored: tab headers ignore it, unlike DevExpress, where it sets their width.
        ''' </summary>
        Public Property TabPageWidth As Integer
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                pending = value
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            SelectedTabPage = pending
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class
End Namespace
