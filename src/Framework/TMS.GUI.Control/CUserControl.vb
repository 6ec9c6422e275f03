Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Base of the list screens: the designers lay their controls out on pnl (filling the control),
    ''' and a status line named "lblMsg" along the bottom shows ShowNormalMsg/ShowAlertMsg/ShowErrorMsg.
    ''' </summary>
    Public Class CUserControl
        Inherits DevExpress.XtraEditors.XtraUserControl

        Protected Friend pnl As DevExpress.XtraEditors.PanelControl
        Private ReadOnly lblMsg As Label

        Public Sub New()
            pnl = New DevExpress.XtraEditors.PanelControl() With {.Name = "pnl", .Dock = DockStyle.Fill}
            lblMsg = New Label() With {.Name = "lblMsg", .Dock = DockStyle.Bottom, .Height = 22,
                                       .TextAlign = ContentAlignment.MiddleLeft}
            ' Added after pnl, so it is docked first and pnl fills the rest.
            Controls.Add(pnl)
            Controls.Add(lblMsg)
        End Sub

        Private Sub ShowMsg(msg As String, color As Color)
            lblMsg.ForeColor = color
            lblMsg.Text = msg
        End Sub

        ''' <summary>Shows msg in black; "" clears the status line.</summary>
        Public Sub ShowNormalMsg(msg As String)
            ShowMsg(msg, Color.Black)
        End Sub

        ''' <summary>Shows msg as a warning, in orange.</summary>
        Public Sub ShowAlertMsg(msg As String)
            ShowMsg(msg, Color.Orange)
        End Sub

        ''' <summary>Shows msg as an error, in red.</summary>
        Public Sub ShowErrorMsg(msg As String)
            ShowMsg(msg, Color.Red)
        End Sub
    End Class

End Namespace
