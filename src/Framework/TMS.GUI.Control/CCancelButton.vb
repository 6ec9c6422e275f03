Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Declares nothing of its own; all behaviour comes from CButton and SimpleButton.
    ''' </summary>
    Public Class CCancelButton
        Inherits CButton
    End Class

End Namespace
