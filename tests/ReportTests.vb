Imports System.Drawing.Printing
Imports QUANEREL.Common

''' <summary>Printing an accident or a violation from its edit dialog through frmReportSelect.</summary>
Public Class ReportTests
    ''' <summary>
    ''' Clicks the dialog's print button, previews the first template offered and presses print in the preview.
    ''' Returns the templates offered, the lines filled in (Nothing when no preview), the pages shown and the pages
    ''' that went to the printer.
    ''' </summary>
    Private Shared Function Print(edit As Form) As (offered As String(), lines As String(), pages As Integer, printed As Integer)
        ' The lambdas below fill these while Ui.Click is still running; if no preview form
        ' appears, pages and printed stay 0.
        Dim offered As String() = Nothing, lines As String() = Nothing, pages As Integer, printed As Integer
        ' Ui hands each other modal form to this callback once: first frmReportSelect, then any
        ' preview it opens.
        Ui.Click(edit, "CPrintButton1", onForm:=
            Sub(f)
                If TypeOf f Is frmReportSelect Then
                    offered = Ui.Field(Of ListBox)(f, "lstReports").Items.Cast(Of DataRowView).Select(Function(r) r("REPORT_NAME").ToString).ToArray()
                    ' The handler is attached before the preview opens, so pages printed from the
                    ' preview are counted.
                    AddHandler Ui.Field(Of PrintDocument)(f, "document").PrintPage, Sub() printed += 1
                    ' The clicks are posted rather than made inside the timer tick, so the tick
                    ' returns and later ticks can reach the preview the click opens; lines is read
                    ' only after the click returns.
                    f.BeginInvoke(Sub()
                                      Ui.Field(Of Button)(f, "btnPreview").PerformClick()
                                      lines = Ui.Field(Of String())(f, "lines")
                                      f.Close()
                                  End Sub)
                Else
                    ' Any form other than frmReportSelect is taken to be the preview, and its
                    ' pages are the PictureBoxes in its one FlowLayoutPanel. Single throws unless
                    ' there is exactly one such panel.
                    pages = f.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of PictureBox).Count
                    f.BeginInvoke(Sub()
                                      ' The preview's only button is its print button.
                                      f.Controls.OfType(Of Button).Single().PerformClick()
                                      f.Close()
                                  End Sub)
                End If
            End Sub)
        ' Closing the edit form removes it from Application.OpenForms before the next test.
        edit.Close()
        Return (offered, lines, pages, printed)
    End Function

    Private Shared Function Open(edit As Form) As Form
        edit.Show()
        ' Pumping messages lets the form's Load run before its print button is clicked.
        Application.DoEvents()
        Return edit
    End Function

    <Fact>
    Public Sub AccidentPrintPreviewsItsOwnValues()
        ' Unique values keep rows left over from earlier runs from matching.
        Dim id = Db.Unique("A"), plate = Db.Unique("沪P")
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, ME_TRUCK_NO, ME_DRIVER, HAPPEN_DATE, AMOUNT, SOLVE_STATUS) VALUES (@p0, @p1, '张三', '2024-05-01 13:45:00', 888.5, '已定损')", id, plate)
        Dim r = Print(Open(New QUANEREL.Vallato.frmAccidentEdit With {.id = id}))
        Assert.Contains("交通事故登记表", r.offered)
        Assert.DoesNotContain("违章处理单", r.offered)
        Assert.Equal("交通事故登记表", r.lines(0))
        Assert.Contains("事故日期：2024-05-01", r.lines)
        Assert.Contains("我方车号：" & plate & "    我方姓名：张三", r.lines)
        ' The stored 888.5 appears with two decimals, as 888.50.
        Assert.Contains("事故金额：888.50    处理状态：已定损", r.lines)
        Assert.Equal(1, r.pages)
        ' Printing from the preview reports a missing printer; with one installed the page goes to it.
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            Assert.Equal({"No printers are installed."}, Ui.Messages)
        Else
            Assert.Empty(Ui.Messages)
            Assert.Equal(1, r.printed)
        End If
    End Sub

    <Fact>
    Public Sub ViolationPrintPreviewsItsOwnValues()
        Dim id = Db.Unique("V"), decision = Db.Unique("J")
        Db.Exec("INSERT INTO IFM_VIOLATION (VIOLATION_ID, DECISION_NO, TRUCK_NO, DRIVER, VIOLATION_DATE, SCORE, B_SOLVE) VALUES (@p0, @p1, '沪V001', '李四', '2024-04-02', 6, '否')", id, decision)
        Dim r = Print(Open(New QUANEREL.Vallato.frmViolationEdit With {.id = id}))
        ' Only the two known templates are compared, so other templates in the list do not affect
        ' the result.
        Assert.Equal({"违章处理单"}, r.offered.Where(Function(n) n = "违章处理单" OrElse n = "交通事故登记表"))
        Assert.Contains("决定书编号：" & decision, r.lines)
        ' No address was inserted, so the text after the label is empty.
        Assert.Contains("违法时间：2024-04-02    违法地址：", r.lines)
        Assert.Contains("处罚结果：    扣分：6", r.lines)
        Assert.Contains("是否处理：否    处理日期：", r.lines)
        Assert.Equal(1, r.pages)
    End Sub

    <Fact>
    Public Sub PrintingAnUnsavedAccidentFindsNoRecord()
        ' Without an id, no record is found, so no preview opens: lines stays Nothing and pages
        ' stays 0.
        Dim r = Print(Open(New QUANEREL.Vallato.frmAccidentEdit))
        Assert.Contains("没有找到这条记录", Ui.Messages)
        Assert.Null(r.lines)
        Assert.Equal(0, r.pages)
    End Sub
End Class
