' The host's part of the program: a main window that opens each module of this package.
Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Each entry pairs a button caption with a factory, so a screen is built only when its button
    ''' is clicked, and a fresh one on every click.
    ''' </summary>
    Private ReadOnly modules As New List(Of KeyValuePair(Of String, Func(Of UserControl))) From {
        New KeyValuePair(Of String, Func(Of UserControl))("交通事故", Function() New QUANEREL.Vallato.ucAccident()),
        New KeyValuePair(Of String, Func(Of UserControl))("违章记录", Function() New QUANEREL.Vallato.ucViolation()),
        New KeyValuePair(Of String, Func(Of UserControl))("培训记录", Function() New QUANEREL.Vallato.ucTraining()),
        New KeyValuePair(Of String, Func(Of UserControl))("定制司机信息", Function() New QUANEREL.Vallato.ucDriver()),
        New KeyValuePair(Of String, Func(Of UserControl))("定制车辆信息", Function() New QUANEREL.Vallato.ucTruck()),
        New KeyValuePair(Of String, Func(Of UserControl))("公务车登记", Function() New QUANEREL.Vallato.ucOfficialCars()),
        New KeyValuePair(Of String, Func(Of UserControl))("办事处", Function() New QUANEREL.Vallato.ucOffice()),
        New KeyValuePair(Of String, Func(Of UserControl))("报到队列", Function() New QUANEREL.Vallato.ucQueue())}

    Public Sub New()
        Text = "车队管理"
        ClientSize = New Size(1100, 700)
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 40}
        For Each m In modules
            Dim b As New Button With {.Text = m.Key, .Name = "btn" & m.Key, .AutoSize = True}
            Dim open = m.Value
            ' The window title is the button's Text, which is the module's caption from the list
            ' above.
            AddHandler b.Click, Sub() OpenModule(b.Text, open)
            bar.Controls.Add(b)
        Next
        Controls.Add(bar)
    End Sub

    Private Sub OpenModule(title As String, create As Func(Of UserControl))
        Dim f As New Form With {.Text = title, .ClientSize = New Size(1050, 620)}
        Dim uc = create()
        uc.Dock = DockStyle.Fill
        f.Controls.Add(uc)
        ' Show(Me) opens the module window modeless and owned by the main form, so it stays above
        ' it and closes with it.
        f.Show(Me)
    End Sub

    <STAThread>
    Public Shared Sub Main()
        ' Set before the main form runs, so it holds the operating-system account name before any
        ' module opens.
        TMS.Model.UserInfo.userName = Environment.UserName
        ' Called before the first form is created, since visual styles reach only controls created
        ' afterwards.
        Application.EnableVisualStyles()
        ' An error in a screen's handler is shown, and the program goes on, as WinForms does on Windows.
        AddHandler Application.ThreadException, Sub(s, e) MessageBox.Show(e.Exception.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Runs the message loop until the main window closes, which ends the program.
        Application.Run(New MainForm())
    End Sub
End Class
