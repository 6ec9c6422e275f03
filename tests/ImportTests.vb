Imports System.IO.Compression
Imports TMS.GUI.Control

''' <summary>Excel import of the six list screens, with workbooks the tests write themselves.</summary>
Public Class ImportTests
    Private Const Main As String = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
    Private Const Rel As String = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"

    ''' <summary>A one-sheet .xlsx of rows: strings inline, numbers as numbers, dates as date-formatted numbers.</summary>
    Private Shared Function Xlsx(ParamArray rows As Object()()) As String
        ' Invariant culture writes numbers with a dot and no grouping; 13800000001.0 becomes
        ' "13800000001".
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Dim sheet As New Text.StringBuilder("<worksheet xmlns=""" & Main & """><sheetData>")
        For r = 0 To rows.Length - 1
            sheet.Append("<row r=""" & (r + 1) & """>")
            For c = 0 To rows(r).Length - 1
                ' The column letter is 65 + c, so c = 0 gives "A" and c = 2 gives "C"; beyond 26
                ' columns this would not produce valid references. Row index 0 becomes row 1,
                ' giving "A1".
                Dim v = rows(r)(c), at = " r=""" & ChrW(65 + c) & (r + 1) & """"
                If TypeOf v Is Date Then
                    ' s="1" picks the second xf in styles.xml, numFmtId 14, a built-in date
                    ' format, so the OA date serial reads back as a date.
                    sheet.Append("<c" & at & " s=""1""><v>" & CDate(v).ToOADate().ToString(inv) & "</v></c>")
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Integer Then
                    sheet.Append("<c" & at & "><v>" & Convert.ToString(v, inv) & "</v></c>")
                ElseIf v IsNot Nothing Then
                    ' Escape turns characters like < and & into entities so the XML stays well
                    ' formed.
                    sheet.Append("<c" & at & " t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(v.ToString) & "</t></is></c>")
                End If
            Next
            sheet.Append("</row>")
        Next
        ' The smallest set of parts the package needs: content types, package relationships, the
        ' workbook and its relationships, styles, and the sheet.
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/><Override PartName=""/xl/styles.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & Rel & "/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""" & Main & """ xmlns:r=""" & Rel & """><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & Rel & "/worksheet"" Target=""worksheets/sheet1.xml""/><Relationship Id=""rId2"" Type=""" & Rel & "/styles"" Target=""styles.xml""/></Relationships>"},
            {"xl/styles.xml", "<styleSheet xmlns=""" & Main & """><cellXfs count=""2""><xf numFmtId=""0""/><xf numFmtId=""14"" applyNumberFormat=""1""/></cellXfs></styleSheet>"},
            {"xl/worksheets/sheet1.xml", sheet.Append("</sheetData></worksheet>").ToString}}
        ' A unique temp name keeps runs from colliding; the file is left in the temp folder.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Db.Unique("import") & ".xlsx")
        Using zip = ZipFile.Open(path, ZipArchiveMode.Create)
            For Each p In parts
                Using w As New IO.StreamWriter(zip.CreateEntry(p.Key).Open())
                    ' The declaration says UTF-8, which is the default encoding of a StreamWriter
                    ' built on a stream.
                    w.Write("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & p.Value)
                End Using
            Next
        End Using
        Return path
    End Function

    Private Shared Function Screen(Of T As {UserControl, New})() As T
        Return Ui.Host(New T())
    End Function

    Private Shared Function Row(sql As String, ParamArray args As Object()) As DataRow
        Dim dt = Db.Query(sql, args)
        ' Answers Nothing when the query finds no row, so a test can assert a row's absence.
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    <Theory>
    <InlineData("ucAccident", "IFM_ACCIDENT", "ACCIDENT_ID", "我方车号", "ME_TRUCK_NO", "事发日期", "HAPPEN_DATE", "事故总金额", "AMOUNT")>
    <InlineData("ucViolation", "IFM_VIOLATION", "VIOLATION_ID", "车牌号/后挂", "TRUCK_NO", "违法时间", "VIOLATION_DATE", "扣分", "SCORE")>
    <InlineData("ucTraining", "IFM_TRAINING", "TRAINING_ID", "车牌号", "TRUCK_NO", "培训日期", "TRAINING_DATE", "备注", "REMARK")>
    Public Sub ImportAddsEachSheetRowWithAFreshKey(screenName As String, table As String, key As String, textCaption As String, textField As String,
                                                   dateCaption As String, dateField As String, numberCaption As String, numberField As String)
        Dim plate = Db.Unique("沪I")
        ' A header row of captions, then two data rows with the same plate but different dates and
        ' numbers; the fourth column's values are never checked afterwards.
        Dim file = Xlsx({textCaption, dateCaption, numberCaption, "不在列表"}, {plate, #2024-03-05#, 6, "x"}, {plate, #2024-03-06#, 7, "y"})
        Dim uc = Ui.Host(CType(Activator.CreateInstance(GetType(QUANEREL.Vallato.ucAccident).Assembly.GetType("QUANEREL.Vallato." & screenName)), UserControl))
        Ui.Click(uc, "btnImport", files:={file})
        ' The import only fills the grid; the save stores it.
        Ui.Click(uc, "btnSave")
        uc.FindForm().Close()
        ' Ordered by date so row 0 is the 2024-03-05 line.
        Dim saved = Db.Query("SELECT * FROM " & table & " WHERE " & textField & "=@p0 ORDER BY " & dateField, plate)
        Assert.Equal(2, saved.Rows.Count)
        ' Each imported row must get its own key.
        Assert.NotEqual(saved.Rows(0)(key).ToString, saved.Rows(1)(key).ToString)
        Assert.Equal(#2024-03-05#, CDate(saved.Rows(0)(dateField)))
        ' Convert.ToDecimal accepts whatever numeric type the column comes back as.
        Assert.Equal(6D, Convert.ToDecimal(saved.Rows(0)(numberField)))
    End Sub

    <Fact>
    Public Sub TruckImportUpdatesTheRowWithThePlateOnly()
        ' stranger matches no truck in the table.
        Dim plate = Db.Unique("沪T"), stranger = Db.Unique("沪T")
        Db.Exec("INSERT INTO S_TRUCK (TRUCK_ID, TRUCK_NO, REMARK) VALUES (@p0, @p1, '旧')", Db.Unique("T"), plate)
        Dim uc = Screen(Of QUANEREL.Vallato.ucTruck)()
        Ui.Click(uc, "CButton1", files:={Xlsx({"车牌号", "车辆登记时间", "备注"}, {plate, #2023-01-15#, "新"}, {stranger, #2023-01-16#, "无"})})
        Ui.Click(uc, "CButton2")
        uc.FindForm().Close()
        Dim truck = Row("SELECT * FROM S_TRUCK WHERE TRUCK_NO=@p0", plate)
        ' The matching truck takes the sheet's remark and date.
        Assert.Equal("新", truck("REMARK"))
        Assert.Equal(#2023-01-15#, CDate(truck("CTDJ_DATE")))
        ' A plate with no matching truck is not inserted by this import.
        Assert.Null(Row("SELECT * FROM S_TRUCK WHERE TRUCK_NO=@p0", stranger))
    End Sub

    <Fact>
    Public Sub DriverImportMatchesNameAndPhoneTogether()
        Dim name = Db.Unique("司机"), id = Db.Unique("D"), other = Db.Unique("D")
        ' Two drivers share the name and differ only by TEL.
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, DRIVER_NAME, TEL, B_ZAIZHI, REMARK) VALUES (@p0, @p1, '13800000001', '是', '旧'), (@p2, @p1, '13800000002', '是', '旧')", id, name, other)
        Dim uc = Screen(Of QUANEREL.Vallato.ucDriver)()
        ' The first phone is a numeric cell and the second a text cell; the numeric one must still
        ' match the stored text "13800000001".
        Ui.Click(uc, "CButton1", files:={Xlsx({"驾驶员", "联系方式", "入职日期", "备注"}, {name, 13800000001.0, #2022-06-01#, "新"}, {name, "13800000003", #2022-06-02#, "无"})})
        Assert.Contains("本次导入是匹配模式，系统以[驾驶员]和[联系方式]作为导入匹配条件", Ui.Messages)
        Ui.Click(uc, "CButton2")
        uc.FindForm().Close()
        Assert.Equal("新", Row("SELECT * FROM S_DRIVER WHERE DRIVER_ID=@p0", id)("REMARK"))
        Assert.Equal(#2022-06-01#, CDate(Row("SELECT * FROM S_DRIVER WHERE DRIVER_ID=@p0", id)("IN_DATE")))
        ' Only the driver matching on both name and phone changes.
        Assert.Equal("旧", Row("SELECT * FROM S_DRIVER WHERE DRIVER_ID=@p0", other)("REMARK"))
        ' The row with the unmatched phone is not added: the name still counts two drivers.
        Assert.Equal(2L, Convert.ToInt64(Db.Scalar("SELECT COUNT(*) FROM S_DRIVER WHERE DRIVER_NAME=@p0", name)))
    End Sub

    <Fact>
    Public Sub OfficialCarImportUpdatesAMatchAndAddsTheRest()
        Dim plate = Db.Unique("沪G"), added = Db.Unique("沪G")
        Db.Exec("INSERT INTO S_OFFICIAL_CARS (CAR_ID, CAR_NO, MODEL) VALUES (@p0, @p1, '旧')", Db.Unique("C"), plate)
        Dim uc = Screen(Of QUANEREL.Vallato.ucOfficialCars)()
        Ui.Click(uc, "CButton1", files:={Xlsx({"车牌", "车型", "车辆购买日期"}, {plate, "新", #2021-02-03#}, {added, "加", #2021-02-04#})})
        Ui.Click(uc, "CButton2")
        uc.FindForm().Close()
        Assert.Equal("新", Row("SELECT * FROM S_OFFICIAL_CARS WHERE CAR_NO=@p0", plate)("MODEL"))
        Dim car = Row("SELECT * FROM S_OFFICIAL_CARS WHERE CAR_NO=@p0", added)
        Assert.Equal("加", car("MODEL"))
        Assert.Equal(#2021-02-04#, CDate(car("BUY_DATE")))
        ' The added car gets a non-empty key.
        Assert.NotEqual("", car("CAR_ID").ToString)
    End Sub

    <Fact>
    Public Sub EmptySheetIsReportedAndCancelChangesNothing()
        Dim truck = Screen(Of QUANEREL.Vallato.ucTruck)()
        ' A header with no data rows.
        Ui.Click(truck, "CButton1", files:={Xlsx({"车牌号", "备注"})})
        Assert.Equal("模板没有数据可以导入", truck.Controls("lblMsg").Text)
        truck.FindForm().Close()
        Dim accident = Screen(Of QUANEREL.Vallato.ucAccident)()
        ' Import with no file given.
        Ui.Click(accident, "btnImport")
        ' GetChanges returns Nothing when the table has no pending changes, so the grid stays
        ' untouched.
        Assert.Null(CType(Ui.Field(Of CGridControl)(accident, "grdList").DataSource, DataTable).GetChanges())
        accident.FindForm().Close()
    End Sub

    <Fact>
    Public Sub SheetRowsAreFilteredAndBlankRowsDropped()
        ' The header " 姓名 " has spaces around it; the row with "" and Nothing is the blank row to
        ' drop.
        Dim file = Xlsx({" 姓名 ", "扣分"}, {"甲", 2}, {"乙", 6}, {"", Nothing}, {"丙", 9})
        Dim dt As DataTable = Nothing
        Ui.Run(Sub() dt = QUANEREL.Common.CommonHelper.GetExcelDataTable("姓名 <> '甲'"), files:={file})
        ' The header comes back trimmed as "姓名", the filter removes 甲, and the blank row is gone.
        Assert.Equal({"乙", "丙"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("姓名").ToString))
        ' A number cell comes back as a Double.
        Assert.Equal(9.0, dt.Rows(1)("扣分"))
    End Sub
End Class
