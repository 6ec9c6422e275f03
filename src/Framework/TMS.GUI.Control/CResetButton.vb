Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Adds nothing over CButton; its look comes from designer Appearance settings.
    ''' </summary>
    Public Class CResetButton
        Inherits CButton
    End Class

End Namespace
