Namespace Global.TMS.Model

    ''' <summary>The signed-in user; the host sets userName at start.</summary>
    Public Class UserInfo
        Public Shared Property userName As String = ""
    End Class

End Namespace
