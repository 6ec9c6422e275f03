Imports System.IO
Imports System.Reflection
Imports QUANEREL.Vallato

''' <summary>The attachments of the five edit dialogs: files on the AttachmentRoot folder, cached in the program's Temp.</summary>
Public Class AttachmentTests
    ''' <summary>
    ''' One temporary folder per test run, created when the class is first used; every file the
    ''' tests pick is written here, and Db.Unique keeps its name apart from other runs.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Db.Unique("att-"))).FullName

    ''' <summary>A file to pick: an image w x h (PNG or BMP by its extension) or a text.</summary>
    Private Shared Function MakeFile(name As String, Optional w As Integer = 0, Optional h As Integer = 0) As String
        Dim p = Path.Combine(Dir, name)
        ' With no size the file is text whose content is its own name, which the download test
        ' reads back from "报告.txt".
        If w = 0 Then
            File.WriteAllText(p, name)
        Else
            Using b As New Bitmap(w, h)
                ' Only a ".bmp" name is saved as BMP; any other image is saved as PNG.
                b.Save(p, If(p.EndsWith(".bmp"), Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Png))
            End Using
        End If
        Return p
    End Function

    Private Shared Function ServerFile(attId As String, postfix As String) As String
        ' The dialogs store an upload as AttachmentRoot\Attachment\<ATTACHMENT_ID>.<POSTFIX>, so
        ' the tests check the server copy at this path.
        Return Path.Combine(Configuration.ConfigurationManager.AppSettings("AttachmentRoot"), "Attachment", attId & "." & postfix)
    End Function

    Private Shared Function Open(Of T As Form)(frm As T) As T
        ' Show, then one DoEvents pass, so the form's Load work has run before a test reads its
        ' fields.
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Grid(frm As Form) As DataGridView
        Return Ui.Field(Of DataGridView)(frm, "CGridControl1")
    End Function

    Private Shared Function Rows(frm As Form) As List(Of DataRow)
        ' These are the rows of the grid's bound DataTable, so unsaved edits and rows not yet
        ' written to the database are included.
        Return CType(Grid(frm).DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
    End Function

    Private Shared Function Preview(frm As Form) As Size
        Dim img = Ui.Field(Of PictureBox)(frm, "pic1").Image
        ' A preview box with no image gives Size.Empty, which is how the tests tell that a text or
        ' deleted file is not previewed.
        Return If(img Is Nothing, Size.Empty, img.Size)
    End Function

    ''' <summary>Makes the row named name current and raises the control's Click or DoubleClick as a user's click does.</summary>
    Private Shared Sub ClickRow(frm As Form, name As String, Optional handler As String = "OnClick", Optional target As Control = Nothing)
        Dim g = Grid(frm)
        ' First throws if no row has that NAME, which fails the test early.
        Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CType(x.DataBoundItem, DataRowView)("NAME").ToString = name)
        ' The first visible column is used because DataGridView does not allow a cell of a hidden
        ' column to become current.
        g.CurrentCell = r.Cells(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
        ' OnClick and OnDoubleClick are protected, so they are called through reflection on the
        ' grid, or on target such as pic1; an error then arrives wrapped in a
        ' TargetInvocationException.
        Ui.Run(Sub() GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(If(target, g), {EventArgs.Empty}))
    End Sub

    <Fact>
    Public Sub UploadSeveralFilesPreviewsTheLastImage()
        ' The same unique id is used as the key and as the shown number, so tests never share a
        ' record.
        Dim id = Db.Unique("V")
        Db.Exec("INSERT INTO IFM_VIOLATION (VIOLATION_ID, TRUCK_NO) VALUES (@p0, @p0)", id)
        Dim frm = Open(New frmViolationEdit With {.id = id})
        ' This picks four files: a PNG, a text file, a file with no extension, and a 40x25 BMP.
        ' Only the last image picked should remain in the preview.
        Ui.Click(frm, "CButton2", files:={MakeFile("前照.png", 30, 20), MakeFile("说明.txt"), MakeFile("无后缀"), MakeFile("后照.bmp", 40, 25)})
        Assert.Equal({"上传完成"}, Ui.Messages)
        Dim stored = Db.Query("SELECT * FROM IFM_TRUCK_DRIVER_ATTACHMENT WHERE ITEM_ID=@p0", id).Rows.Cast(Of DataRow).ToList()
        ' A file with no extension is stored with an empty POSTFIX, so name & "." & postfix gives
        ' "无后缀.".
        Assert.Equal(New HashSet(Of String) From {"前照.png", "后照.bmp", "说明.txt", "无后缀."}, stored.Select(Function(r) CStr(r("NAME")) & "." & CStr(r("POSTFIX"))).ToHashSet())
        Assert.All(stored, Sub(r) Assert.True(File.Exists(ServerFile(r("ATTACHMENT_ID"), r("POSTFIX")))))
        Assert.Equal(4, Rows(frm).Count)
        Assert.Equal(New Size(40, 25), Preview(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClickPreviewsImagesAndDoubleClickFetchesTheFileForTheViewer()
        Dim id = Db.Unique("T")
        Db.Exec("INSERT INTO S_TRUCK (TRUCK_ID, TRUCK_NO) VALUES (@p0, @p0)", id)
        Dim frm = Open(New frmTruckEdit With {.id = id})
        Ui.Click(frm, "CButton2", files:={MakeFile("左侧照.png", 30, 20), MakeFile("备注.txt")})
        ClickRow(frm, "左侧照")
        Assert.Equal(New Size(30, 20), Preview(frm))
        ClickRow(frm, "备注")
        Assert.Equal(Size.Empty, Preview(frm))
        ' A double-click copies the server file into Temp under the program folder as
        ' <ATTACHMENT_ID>.<POSTFIX>.
        Dim cached = Path.Combine(Application.StartupPath, "Temp", Rows(frm).First(Function(r) r("NAME") = "左侧照")("ATTACHMENT_ID") & ".png")
        ' The first pass double-clicks the grid, because a Nothing target falls back to g; the
        ' second pass double-clicks the preview box. The cached copy is deleted first, so each
        ' pass must fetch it again.
        For Each target In {Nothing, Ui.Field(Of Control)(frm, "pic1")}
            File.Delete(cached)
            ' Under Mono, Process.Start cannot hand a file to the desktop's viewer: only its fetch into Temp is checked.
            Dim ex = Record.Exception(Sub() ClickRow(frm, "左侧照", "OnDoubleClick", target))
            ' The inner exception is checked because the reflection call in ClickRow wraps
            ' whatever the handler throws.
            Assert.True(ex Is Nothing OrElse TypeOf ex.InnerException Is ComponentModel.Win32Exception, ex?.ToString)
            Assert.True(File.Exists(cached))
            Assert.Empty(Ui.Messages)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub ReplaceKeepsTheIdUpdatesPostfixAndDropsTheStaleCachedCopy()
        Dim id = Db.Unique("C")
        Db.Exec("INSERT INTO S_OFFICIAL_CARS (CAR_ID, CAR_NO) VALUES (@p0, @p0)", id)
        Dim frm = Open(New frmOfficialCarsEdit With {.id = id})
        Ui.Click(frm, "CButton2", files:={MakeFile("行驶证.png", 30, 20)})
        ' Single also asserts that the upload produced exactly one row.
        Dim attId = Rows(frm).Single()("ATTACHMENT_ID").ToString
        ' Temp still holds a copy of an earlier bmp version of this attachment.
        File.Copy(MakeFile("旧.bmp", 10, 10), Path.Combine(Application.StartupPath, "Temp", attId & ".bmp"), True)
        ClickRow(frm, "行驶证")
        ' The replacement is a 50x35 BMP. A stale 10x10 copy with the same name in Temp would show
        ' up in the preview if the dialog reused it.
        Ui.Click(frm, "CButton1", files:={MakeFile("新行驶证.bmp", 50, 35)})
        Assert.Equal({"替换完成"}, Ui.Messages)
        ' The replaced row keeps its ATTACHMENT_ID, and its POSTFIX changes from png to bmp.
        Assert.Equal("bmp", Db.Scalar("SELECT POSTFIX FROM IFM_OFFICIAL_CAR_ATTACHMENT WHERE ATTACHMENT_ID=@p0", attId))
        Assert.Equal(New Size(50, 35), Image.FromFile(ServerFile(attId, "bmp")).Size)
        Assert.Equal(New Size(50, 35), Preview(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DeleteAfterYesRemovesTheRowAndTheServerFile()
        Dim id = Db.Unique("D")
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, DRIVER_NAME) VALUES (@p0, @p0)", id)
        Dim frm = Open(New frmDriverEdit With {.id = id})
        Ui.Click(frm, "CButton2", files:={MakeFile("身份证.png", 30, 20), MakeFile("驾驶证.png", 30, 20)})
        Dim attId = Rows(frm).First(Function(r) r("NAME") = "身份证")("ATTACHMENT_ID").ToString
        ClickRow(frm, "身份证")
        ' With the answer "No", both rows stay.
        Ui.Click(frm, "CButton3", answer:="No")
        Assert.Equal(2, Rows(frm).Count)
        ' An unsaved edit of the other attachment stays pending through the delete.
        Rows(frm).First(Function(r) r("NAME") = "驾驶证")("SEQ_NO") = 7
        Ui.Click(frm, "CButton3")
        ' The only message is the confirmation question; no success message follows a delete.
        Assert.Equal({"确定要删除这个文件吗"}, Ui.Messages)
        Assert.Equal({"驾驶证"}, Rows(frm).Select(Function(r) CStr(r("NAME"))))
        Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM IFM_TRUCK_DRIVER_ATTACHMENT WHERE ATTACHMENT_ID=@p0", attId))
        Assert.False(File.Exists(ServerFile(attId, "png")))
        Assert.Equal(Size.Empty, Preview(frm))
        Ui.Click(frm, "CSaveButton1")
        ' The edit made before the delete is saved. The single remaining row for this record has
        ' SEQ_NO 7.
        Assert.Equal(7, Db.Scalar("SELECT SEQ_NO FROM IFM_TRUCK_DRIVER_ATTACHMENT WHERE ITEM_ID=@p0", id))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DownloadAllCopiesEveryStoredFileIntoADesktopFolderNamedAfterTheRecord()
        Dim id = Db.Unique("A")
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, ME_TRUCK_NO) VALUES (@p0, @p0)", id)
        Dim frm = Open(New frmAccidentEdit With {.id = id})
        Ui.Click(frm, "CButton2", files:={MakeFile("现场.png", 30, 20), MakeFile("报告.txt")})
        ' A row with a SEQ_NO is downloaded as "<SEQ_NO>.<name>.<postfix>", so this one becomes
        ' "1.现场.png". The text file has no number and keeps "报告.txt".
        Rows(frm).First(Function(r) r("NAME") = "现场")("SEQ_NO") = 1
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "交通事故附件_" & id)
        Try
            Ui.Click(frm, "CButton5")
            ' The names are ordered by length: "报告.txt" has 6 characters and "1.现场.png" has 8.
            Assert.Equal({"报告.txt", "1.现场.png"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f.Length))
            Assert.Equal("报告.txt", File.ReadAllText(Path.Combine(folder, "报告.txt")))
            Assert.StartsWith("附件已下载到", Ui.Messages.Single())
            ' Substring(6) skips the six characters of "附件已下载到" and leaves the folder path, which
            ' GetFullPath normalizes before the comparison.
            Assert.Equal(folder, Path.GetFullPath(Ui.Messages.Single().Substring(6)))
        Finally
            ' The desktop folder is removed even when an assertion above fails, so a rerun starts
            ' clean.
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        End Try
        frm.Close()
    End Sub

    Private Shared Sub GenerateChecklistTwice(frm As Form, id As String, names As String())
        ' On a record without attachments, CButton4 adds one row per checklist name, numbered 1 to
        ' n in list order.
        Ui.Click(Open(frm), "CButton4")
        Dim stored = Db.Query("SELECT SEQ_NO, NAME FROM IFM_TRUCK_DRIVER_ATTACHMENT WHERE ITEM_ID=@p0 ORDER BY SEQ_NO", id).Rows.Cast(Of DataRow)
        Assert.Equal(Enumerable.Range(1, names.Length), stored.Select(Function(r) CInt(r("SEQ_NO"))))
        Assert.Equal(names, stored.Select(Function(r) CStr(r("NAME"))))
        Assert.Equal(names.Length, Rows(frm).Count)
        ' A second generate is refused once rows exist, and the stored count stays at n; COUNT(*)
        ' comes back as a Long, hence CLng.
        Ui.Click(frm, "CButton4")
        Assert.Equal({"已存在附件，不可生成"}, Ui.Messages)
        Assert.Equal(CLng(names.Length), Db.Scalar("SELECT COUNT(*) FROM IFM_TRUCK_DRIVER_ATTACHMENT WHERE ITEM_ID=@p0", id))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ChecklistAddsTheNumberedRowsOnlyWhileThereAreNoAttachments()
        Dim t = Db.Unique("T"), d = Db.Unique("D")
        Db.Exec("INSERT INTO S_TRUCK (TRUCK_ID, TRUCK_NO) VALUES (@p0, @p0)", t)
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, DRIVER_NAME) VALUES (@p0, @p0)", d)
        ' The truck checklist has 21 names.
        GenerateChecklistTwice(New frmTruckEdit With {.id = t}, t, {"车头绿本1-2", "车头绿本3-4", "车头行驶证正本", "车头行驶证副本", "车头行驶证年检",
            "车头行驶证带壳", "车头营运证", "车挂绿本1-2", "车挂绿本3-4", "车挂行驶证正本", "车挂行驶证副本", "车挂行驶证年检", "车挂行驶证带壳",
            "车挂营运证", "交强险", "商业险", "第三责任险", "前照", "后照", "左侧照", "右侧照"})
        ' The driver checklist has 6 names.
        GenerateChecklistTwice(New frmDriverEdit With {.id = d}, d, {"驾驶员半身照", "驾驶员身份证正面", "驾驶员身份证反面", "驾驶员驾驶证", "驾驶员从业证", "驾驶员银行卡"})
    End Sub

    <Fact>
    Public Sub AttachmentsOfAFreshRecordAreThereAfterSaveAndReopen()
        ' No id means a new record, which gets its key only when it is saved.
        Dim frm = Open(New frmAccidentEdit)
        Ui.Click(frm, "CButton2", files:={MakeFile("新车.png", 30, 20)})
        Ui.Click(frm, "CSaveButton1")
        Assert.Equal({"保存成功"}, Ui.Messages)
        ' The key assigned on save is read from the form's DataSet, then used to reopen the record
        ' and check that the attachment was linked to it.
        Dim key = Ui.Field(Of DataSet)(frm, "ds").Tables(0).Rows(0)("ACCIDENT_ID").ToString
        frm.Close()
        Dim again = Open(New frmAccidentEdit With {.id = key})
        Assert.Equal({"新车"}, Rows(again).Select(Function(r) CStr(r("NAME"))))
        Assert.Equal(New Size(30, 20), Preview(again))
        again.Close()
    End Sub
End Class
