''' <summary>
''' Displays a caller-supplied DataTable in a grid as a modal dialog whose buttons close it,
''' returning OK or Cancel from ShowDialog.
''' </summary>
Public Class frmSelStaff
    ''' <summary>
    ''' Must be set before the form is shown, because Load binds it only once.
    ''' </summary>
    Public dt As DataTable
    Private Sub frmSelStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdList.DataSource = dt
    End Sub

    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
