Imports System.Drawing.Printing
Imports TMS.GUI.LogixConnector

Namespace Global.QUANEREL.Common
    ''' <summary>
    ''' Lists the report templates kept for SourceName (table SYS_REPORT). The chosen one, filled with the fields of
    ''' the record rowID, is shown in the print preview, from which it prints.
    ''' </summary>
    Public Class frmReportSelect
        Inherits Form

        Public SourceName As String
        Public rowID As String
        Friend WithEvents lstReports As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "REPORT_NAME"}
        Friend WithEvents btnPreview As New Button With {.Text = "预览", .Dock = DockStyle.Bottom, .Height = 32}
        Friend WithEvents document As New PrintDocument
        ' The filled template, one entry a printed line; nextLine is where the next page starts.
        Friend lines As String()
        Private nextLine As Integer

        Public Sub New()
            Text = "选择报表"
            ClientSize = New Size(320, 260)
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(lstReports)
            Controls.Add(btnPreview)
        End Sub

        Private Sub frmReportSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            lstReports.DataSource = UIProxy.FillDataSet("SELECT * FROM SYS_REPORT WHERE SOURCE_NAME=@p0 ORDER BY REPORT_ID", "SYS_REPORT", SourceName).Tables(0)
        End Sub

        Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click, lstReports.DoubleClick
            Dim report As DataRowView = lstReports.SelectedItem
            If report Is Nothing Then Return
            ' The table and key column come from the template's own row; the record key goes in as a parameter.
            Dim record As DataTable = UIProxy.FillDataSet("SELECT * FROM " & report("TABLE_NAME").ToString & " WHERE " & report("KEY_FIELD").ToString & "=@p0", "RECORD", rowID).Tables(0)
            If record.Rows.Count = 0 Then
                MessageBox.Show("没有找到这条记录", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim row As DataRow = record.Rows(0)
            Dim filled As String = System.Text.RegularExpressions.Regex.Replace(report("TEMPLATE").ToString, "\{(\w+)\}",
                Function(m) If(TypeOf row(m.Groups(1).Value) Is Date, CDate(row(m.Groups(1).Value)).ToString("yyyy-MM-dd"), row(m.Groups(1).Value).ToString))
            lines = filled.Replace(vbCr, "").Split(vbLf(0))
            document.DocumentName = report("REPORT_NAME").ToString
            Using preview As New PrintPreviewDialog With {.Document = document, .Width = 800, .Height = 600}
                preview.ShowDialog(Me)
            End Using
        End Sub

        Private Sub document_BeginPrint(sender As Object, e As PrintEventArgs) Handles document.BeginPrint
            nextLine = 0
        End Sub

        Private Sub document_PrintPage(sender As Object, e As PrintPageEventArgs) Handles document.PrintPage
            Dim y As Single = e.MarginBounds.Top
            Using title As New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold), body As New Font(FontFamily.GenericSansSerif, 11)
                While nextLine < lines.Length
                    ' The first line of a template is its title.
                    Dim f As Font = If(nextLine = 0, title, body)
                    Dim h As Single = f.GetHeight(e.Graphics) * 1.5F
                    If y + h > e.MarginBounds.Bottom Then Exit While
                    e.Graphics.DrawString(lines(nextLine), f, Brushes.Black, e.MarginBounds.Left, y)
                    y += h
                    nextLine += 1
                End While
            End Using
            e.HasMorePages = nextLine < lines.Length
        End Sub
    End Class
End Namespace
