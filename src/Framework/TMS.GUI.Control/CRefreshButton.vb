Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' No members of its own; it is a CButton in all behaviour.
    ''' </summary>
    Public Class CRefreshButton
        Inherits CButton
    End Class

End Namespace
