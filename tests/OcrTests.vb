Imports System.IO
Imports TMS.GUI.Control
Imports QUANEREL.Vallato

''' <summary>Text recognition from an attachment (frmTruckEdit, frmDriverEdit) against the OCR stand-in.</summary>
Public Class OcrTests
    ''' <summary>
    ''' Each entry is "label:value" with an ASCII colon, so AssertLists can turn it into "label:
    ''' value". The registration date 20150312 is the one the truck test expects to read back as
    ''' 2015-03-12.
    ''' </summary>
    Private Shared ReadOnly FrontPage As String() = {"车辆识别代号:LVIN1234567890", "住址:上海市浦东新区", "发证单位:上海市公安局交通警察总队", "车辆类型:重型半挂牵引车",
        "使用性质:货运", "注册日期:20150312", "发证日期:20150313", "品牌型号:解放牌CA4250", "所有人:申通物流有限公司", "号牌号码:沪A12345", "发动机号码:ENG998877"}
    ''' <summary>
    ''' Expected parsing of this page: kg suffixes dropped (18000kg gives 18000), the outline size
    ''' 6000X2500X3000mm split into length 6000, width 2500 and height 3000. The inspection record
    ''' 2024年02月 is expected as 2024-02-29, the last day of that month.
    ''' </summary>
    Private Shared ReadOnly BackPage As String() = {"检验记录:2024年02月", "核定载质量:18000kg", "整备质量:8800kg", "外廓尺寸:6000X2500X3000mm", "核定载人数:2人",
        "总质量:25000kg", "燃油类型:柴油", "准牵引总质量:40000kg", "备注:2030-05-31", "档案编号:310000123", "号牌号码:沪A12345", "证芯编号:SN0001"}

    ''' <summary>
    ''' KeepAppSettings runs before anything reads AttachmentRoot or touches System.Web, so each
    ''' test instance still sees the configured settings; Servers.EnsureStarted follows.
    ''' </summary>
    Public Sub New()
        OfficeTests.KeepAppSettings()
        Servers.EnsureStarted()
    End Sub

    ''' <summary>
    ''' The standard reflected CRC-32 that PNG requires over a chunk's type and data: the register
    ''' starts at all ones and is inverted at the end.
    ''' </summary>
    Private Shared Function Crc32(bytes As Byte()) As UInteger
        Dim c As UInteger = &HFFFFFFFFUI
        For Each b In bytes
            c = c Xor b
            For k = 1 To 8
                ' One step per bit: shift right, and XOR in the polynomial when the bit shifted
                ' out was 1. Eight steps consume one byte.
                c = If((c And 1UI) <> 0, (c >> 1) Xor &HEDB88320UI, c >> 1)
            Next
        Next
        Return Not c
    End Function

    ''' <summary>
    ''' PNG stores lengths and CRCs most significant byte first; on a little-endian host, reversing
    ''' BitConverter's bytes gives that order.
    ''' </summary>
    Private Shared Function BigEndian(v As UInteger) As Byte()
        Return BitConverter.GetBytes(v).Reverse().ToArray()
    End Function

    ''' <summary>A PNG whose iTXt chunk (keyword "OCR", uncompressed) carries lines as the text the image shows; none without lines.</summary>
    Private Shared Function Png(ParamArray lines As String()) As Byte()
        Dim ms As New MemoryStream
        ' A blank 60x40 bitmap: its pixels show no text, so anything recognised can only come from
        ' the inserted chunk.
        Using b As New Bitmap(60, 40), g = Graphics.FromImage(b)
            g.Clear(Color.LightSteelBlue)
            b.Save(ms, Imaging.ImageFormat.Png)
        End Using
        Dim file = ms.ToArray()
        ' With no lines, the plain PNG is returned unchanged;
        ' ImageWithoutTextShowsTheFailureMessage relies on this to get an image with nothing to
        ' read.
        If lines.Length = 0 Then Return file
        ' Type, then keyword, its 0, compression flag and method, empty language tag and translated keyword (each ended by 0), text.
        Dim body = Text.Encoding.ASCII.GetBytes("iTXtOCR").Concat(New Byte(4) {}).Concat(Text.Encoding.UTF8.GetBytes(String.Join(vbLf, lines))).ToArray()
        ' The length field counts only the data, so the 4 type bytes are subtracted, while the CRC
        ' covers type plus data, i.e. all of body. New Byte(4) is five zero bytes, so with n text
        ' bytes body is 4+3+5+n long and the length field is 8+n.
        Dim chunk = BigEndian(CUInt(body.Length - 4)).Concat(body).Concat(BigEndian(Crc32(body))).ToArray()
        ' After the 8-byte signature and the 25-byte IHDR chunk.
        Return file.Take(33).Concat(chunk).Concat(file.Skip(33)).ToArray()
    End Function

    ''' <summary>An attachment row of item; its file on the attachment server unless image is Nothing. Its ATTACHMENT_ID.</summary>
    Private Shared Function Attach(item As String, image As Byte(), Optional postfix As String = "png") As String
        ' The same id is both the row key and the file name, which is how the stored file is
        ' matched to its grid row.
        Dim id = Db.Unique("OCR")
        Db.Exec("INSERT INTO IFM_TRUCK_DRIVER_ATTACHMENT (ATTACHMENT_ID, ITEM_ID, NAME, POSTFIX) VALUES (@p0, @p1, @p2, @p3)", id, item, "证件" & id, postfix)
        If image IsNot Nothing Then
            ' The file lands at AttachmentRoot\Attachment\<id>.<postfix>; with an empty postfix
            ' the name ends in a bare dot.
            Dim path = IO.Path.Combine(Configuration.ConfigurationManager.AppSettings("AttachmentRoot"), "Attachment", id & "." & postfix)
            Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            File.WriteAllBytes(path, image)
        End If
        Return id
    End Function

    Private Shared Function NewTruck() As String
        Dim id = Db.Unique("T")
        Db.Exec("INSERT INTO S_TRUCK (TRUCK_ID, TRUCK_NO) VALUES (@p0, @p1)", id, "沪" & id)
        Return id
    End Function

    ''' <summary>
    ''' id is set through late binding before Show, so the form already has it while it loads.
    ''' DoEvents lets the pending load and paint messages run before the test touches the grid.
    ''' </summary>
    Private Shared Function Open(f As Form, id As String) As Form
        CType(f, Object).id = id
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Picks the attachment row attId in the dialog's grid, then the recognition menu item; Ui.Messages has what it said.</summary>
    Private Shared Sub Recognise(f As Form, attId As String, item As String, Optional answer As String = "Yes")
        Dim grid = Ui.Field(Of CGridControl)(f, "CGridControl1")
        ' The row is found by the ATTACHMENT_ID of its bound DataRowView, and the first visible
        ' cell is used because a hidden cell cannot become CurrentCell. First throws if the row is
        ' not in the grid.
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("ATTACHMENT_ID").ToString = attId).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        ' answer goes to Ui.Run together with the click; the tests pass "Yes" by default and "No"
        ' to decline writing.
        Ui.Run(Sub() Ui.Field(Of MenuItem)(f, item).PerformClick(), answer)
    End Sub

    ''' <summary>What the editor bound to table.column shows.</summary>
    Private Shared Function Shown(f As Form, column As String) As String
        ' Only direct children of the form are searched, and Single throws unless exactly one of
        ' them has a string Tag ending in ".column".
        Dim ed As Object = f.Controls.Cast(Of Control).Single(Function(c) TypeOf c.Tag Is String AndAlso CStr(c.Tag).EndsWith("." & column))
        Dim v As Object = ed.EditValue
        ' Dates are turned into yyyy-MM-dd and Nothing into "", so one expected dictionary can be
        ' compared against both the editors and the database.
        Return If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), Convert.ToString(v))
    End Function

    Private Shared Function Stored(table As String, key As String, id As String, column As String) As String
        ' Uses the same formatting as Shown, so a value that survives Save compares equal to what
        ' the editor showed.
        Dim v = Db.Scalar("SELECT " & column & " FROM " & table & " WHERE " & key & "=@p0", id)
        Return If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), Convert.ToString(v))
    End Function

    ''' <summary>The recognition message: every "label: value" of lines, then the question.</summary>
    Private Shared Sub AssertLists(message As String, lines As String())
        For Each l In lines
            ' Replace turns every colon into ": ", e.g. "使用性质:货运" must appear as "使用性质: 货运".
            Assert.Contains(l.Replace(":", ": "), message)
        Next
        Assert.EndsWith("是否写入？", message)
    End Sub

    <Fact>
    Public Sub EachTruckMenuItemWritesItsLicencePageIntoTheTruckAndSaveStoresIt()
        Dim id = NewTruck()
        Dim front = Attach(id, Png(FrontPage)), back = Attach(id, Png(BackPage))
        Using f = Open(New frmTruckEdit(), id)
            ' 车头 main and back pages, then 挂车 main and back pages.
            For Each item In {"miZhu", "miFu", "MenuItem1", "MenuItem2"}
                ' miZhu and MenuItem1 read the front page, miFu and MenuItem2 the back page.
                ' Single demands exactly one message for each click.
                Dim page = If(item = "miZhu" OrElse item = "MenuItem1", front, back)
                Recognise(f, page, item)
                AssertLists(Ui.Messages.Single(), If(page = front, FrontPage, BackPage))
            Next
            ' The truck-head and trailer columns are both filled from the same two images, so each
            ' trailer value repeats its truck-head counterpart.
            Dim expected As New Dictionary(Of String, String) From {
                {"CT_VIN", "LVIN1234567890"}, {"CT_TYPE", "重型半挂牵引车"}, {"CT_BRAND", "解放牌CA4250"}, {"CT_OWNER", "申通物流有限公司"}, {"ENG_NO", "ENG998877"},
                {"CT_BUY_DATE", "2015-03-12"}, {"CT_HDZZL", "18000"}, {"CT_ZBZL", "8800"}, {"CT_CHANG", "6000"}, {"CT_WIDTH", "2500"}, {"CT_HIGH", "3000"},
                {"PEP_NUM", "2"}, {"CT_ZZL", "25000"}, {"CT_ZQYZZL", "40000"}, {"CT_BF_DATE", "2030-05-31"},
                {"GUA_VIN", "LVIN1234567890"}, {"GUA_TYPE", "重型半挂牵引车"}, {"GUA_BRAND", "解放牌CA4250"}, {"GUA_OWNER", "申通物流有限公司"},
                {"TRUCK_NO_G", "沪A12345"}, {"GUA_BUY_DATE", "2015-03-12"}, {"GUA_HDZZL", "18000"}, {"GUA_ZBZL", "8800"}, {"CHANG", "6000"},
                {"WIDTH", "2500"}, {"HIGH", "3000"}, {"GUA_ZZL", "25000"}, {"GUA_BF_DATE", "2030-05-31"}, {"GUA_YXQ", "2024-02-29"}}
            ' Keys and Values enumerate in the same order, so each editor is compared with its own
            ' expected value.
            Assert.Equal(expected.Values, expected.Keys.Select(Function(c) Shown(f, c)))
            Ui.Click(f, "CSaveButton1")
            ' Saving must produce exactly one message, the success text, before the table is read.
            Assert.Equal({"保存成功"}, Ui.Messages.ToArray())
            Assert.Equal(expected.Values, expected.Keys.Select(Function(c) Stored("S_TRUCK", "TRUCK_ID", id, c)))
        End Using
    End Sub

    <Fact>
    Public Sub DrivingLicenceAndBankCardFillTheDriver()
        Dim id = Db.Unique("D")
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, DRIVER_NAME) VALUES (@p0, @p1)", id, "司机" & id)
        Dim licence = {"姓名:张三", "出生日期:19800101", "证号:310101198001011234", "住址:上海市黄浦区南京路1号", "初次领证日期:20050101", "国籍:中国",
                       "准驾车型:A2", "性别:男", "发证单位:上海市公安局", "有效期限:20150101", "至:20250101"}
        ' These keys are not Chinese labels; the test expects them listed under the labels in the
        ' message below.
        Dim card = {"bank_card_number:6222 0000 1111 2222", "valid_date:12/30", "bank_name:工商银行"}
        Dim lic = Attach(id, Png(licence)), bank = Attach(id, Png(card))
        Using f = Open(New frmDriverEdit(), id)
            Recognise(f, lic, "miZhu")
            AssertLists(Ui.Messages.Single(), licence)
            Recognise(f, bank, "MenuItem2")
            ' Exact layout expected: CRLF between lines and an empty line before the question. The
            ' card number keeps its spaces here, but ACCOUNT_NO is expected without them
            ' (6222000011112222).
            Assert.Equal("卡号: 6222 0000 1111 2222" & vbCrLf & "有效期: 12/30" & vbCrLf & "银行名: 工商银行" & vbCrLf & vbCrLf & "是否写入？", Ui.Messages.Single())
            Dim expected As New Dictionary(Of String, String) From {
                {"IDCARD_NO", "310101198001011234"}, {"HOSE", "上海市黄浦区南京路1号"}, {"VEHICLE_TYPE", "A2"}, {"GENDER", "男"}, {"LIS_TO", "2025-01-01"},
                {"ACCOUNT_NO", "6222000011112222"}}
            Assert.Equal(expected.Values, expected.Keys.Select(Function(c) Shown(f, c)))
            Ui.Click(f, "CSaveButton1")
            Assert.Equal(expected.Values, expected.Keys.Select(Function(c) Stored("S_DRIVER", "DRIVER_ID", id, c)))
        End Using
    End Sub

    <Fact>
    Public Sub NoWritesNothing()
        Dim id = NewTruck()
        Dim att = Attach(id, Png(BackPage))
        Using f = Open(New frmTruckEdit(), id)
            ' With "No" the listing is still shown, but none of the back-page editors may change.
            Recognise(f, att, "MenuItem2", "No")
            AssertLists(Ui.Messages.Single(), BackPage)
            Assert.All({"GUA_HDZZL", "CHANG", "GUA_BF_DATE", "GUA_YXQ"}, Sub(c) Assert.Equal("", Shown(f, c)))
        End Using
    End Sub

    <Fact>
    Public Sub ImageWithoutTextShowsTheFailureMessage()
        Dim id = Db.Unique("D")
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, DRIVER_NAME) VALUES (@p0, @p1)", id, "司机" & id)
        ' A PNG without the text chunk, i.e. nothing to recognise.
        Dim att = Attach(id, Png())
        Using f = Open(New frmDriverEdit(), id)
            Recognise(f, att, "miZhu")
            ' The failure text must be the only message, and it names the driving-licence main
            ' page.
            Assert.Equal({"识别失败，请确认图片为驾驶证主页，且图片清晰。"}, Ui.Messages.ToArray())
            Assert.Equal("", Shown(f, "IDCARD_NO"))
        End Using
    End Sub

    <Fact>
    Public Sub UnreadableDateWritesNothing()
        Dim id = NewTruck()
        ' Only the registration date changes, to a hyphenated form; the test expects the whole
        ' page to be rejected, so even the readable VIN stays unwritten.
        Dim lines = FrontPage.Select(Function(l) If(l.StartsWith("注册日期"), "注册日期:2015-03-12", l)).ToArray()
        Dim att = Attach(id, Png(lines))
        Using f = Open(New frmTruckEdit(), id)
            Recognise(f, att, "miZhu")
            ' The failure is expected as the second recorded message; the first one is not
            ' asserted here.
            Assert.Equal("识别失败，请确认图片为行驶证主页，且图片清晰。", Ui.Messages(1))
            Assert.Equal({"", ""}, {Shown(f, "CT_VIN"), Shown(f, "CT_BUY_DATE")})
        End Using
    End Sub

    <Fact>
    Public Sub RowWithoutFileDoesNothing()
        Dim id = NewTruck()
        ' A checklist row (no POSTFIX yet), and a row whose file is not on the attachment server.
        Dim rows = {Attach(id, Nothing, ""), Attach(id, Nothing)}
        Using f = Open(New frmTruckEdit(), id)
            For Each att In rows
                For Each item In {"miZhu", "miFu", "MenuItem1", "MenuItem2"}
                    Recognise(f, att, item)
                    ' For each row and each of the four menu items, no message at all may appear.
                    Assert.Empty(Ui.Messages)
                Next
            Next
            ' Both truck-head and trailer fields from either page stay empty.
            Assert.All({"CT_VIN", "CT_HDZZL", "GUA_VIN", "GUA_HDZZL"}, Sub(c) Assert.Equal("", Shown(f, c)))
        End Using
    End Sub
End Class
