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
            If Type.GetType("Mono.Runtime") IsNot Nothing Then
                ShowPages()
                Return
            End If
            Using preview As New PrintPreviewDialog With {.Document = document, .Width = 800, .Height = 600}
                preview.ShowDialog(Me)
            End Using
        End Sub

        ''' <summary>
        ''' The preview under Mono, whose print preview asks the printer for the page size (no page at all without an
        ''' installed printer) and whose print button does nothing: the pages drawn on A4 images, and a print button.
        ''' </summary>
        Private Sub ShowPages()
            Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray,
                .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            nextLine = 0
            Do
                Dim page As New Bitmap(827, 1169)
                page.SetResolution(100, 100)
                Dim e As PrintPageEventArgs
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    e = New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing)
                    document_PrintPage(document, e)
                End Using
                pages.Controls.Add(New PictureBox With {.Image = page, .Size = page.Size})
                If Not e.HasMorePages Then Exit Do
            Loop
            Dim print As New Button With {.Text = "打印", .Dock = DockStyle.Top, .Height = 32}
            AddHandler print.Click,
                Sub()
                    Try
                        document.Print()
                    Catch ex As InvalidPrinterException
                        MessageBox.Show(ex.Message, "打印", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End Sub
            Using preview As New Form With {.Text = document.DocumentName, .ClientSize = New Size(880, 640)}
                preview.Controls.Add(pages)
                preview.Controls.Add(print)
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
