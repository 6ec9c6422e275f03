Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Adds no members; acts exactly like CButton with its ButtonColor setting.
    ''' </summary>
    Public Class CDeleteButton
        Inherits CButton
    End Class

End Namespace
