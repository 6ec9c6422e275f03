Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Adds no members; behaves exactly as CButton, including its ButtonColor property.
    ''' </summary>
    Public Class CAddButton
        Inherits CButton
    End Class

End Namespace
