Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives what the screens open modally under Mono while a test step runs: message boxes (their texts are kept in
''' Messages and each is answered with the button named by answer, else its first button), Mono's open-file dialog
''' (given files, or cancelled) and any other form (handed to onForm, once).
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(action As Action, Optional answer As String = "Yes", Optional files As String() = Nothing, Optional onForm As Action(Of Form) = Nothing)
        Messages.Clear()
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' An open-file dialog that is still open after its answer (it can come before the dialog is ready) is answered again.
                    If Not f.Visible OrElse Not f.Modal OrElse (seen.Contains(f) AndAlso f.GetType().Name <> "DialogForm") Then Continue For
                    seen.Add(f)
                    Select Case f.GetType().Name
                        Case "MessageBoxForm"
                            Messages.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString)
                            Dim buttons = f.Controls.OfType(Of Button)()
                            Dim target As Button = If(buttons.FirstOrDefault(Function(b) b.Text = answer), buttons.First())
                            target.PerformClick()
                        Case "DialogForm"
                            If files Is Nothing Then
                                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                            Else
                                f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text =
                                    If(files.Length = 1, files(0), String.Join(" ", files.Select(Function(p) """" & p & """")))
                                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                            End If
                        Case Else
                            If onForm IsNot Nothing Then onForm(f) Else f.Close()
                    End Select
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Shows a control in a form of its own, so that its Load runs as in the program.</summary>
    Public Function Host(Of T As UserControl)(control As T) As T
        Dim f As New Form With {.ClientSize = New Size(1050, 620)}
        control.Dock = DockStyle.Fill
        f.Controls.Add(control)
        f.Show()
        Application.DoEvents()
        Return control
    End Function

    ''' <summary>A control by its field name in the designer (WithEvents fields are properties in VB).</summary>
    Public Function Field(Of T)(owner As Object, name As String) As T
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim p = owner.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return CType(p.GetValue(owner), T)
        Return CType(owner.GetType().GetField(name, flags).GetValue(owner), T)
    End Function

    ''' <summary>Clicks a button the way a user does.</summary>
    Public Sub Click(owner As Object, name As String, Optional answer As String = "Yes", Optional files As String() = Nothing, Optional onForm As Action(Of Form) = Nothing)
        Run(Sub() Field(Of Button)(owner, name).PerformClick(), answer, files, onForm)
    End Sub
End Module
