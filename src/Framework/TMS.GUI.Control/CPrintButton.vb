Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Declares no members; clicks and look come from CButton unchanged.
    ''' </summary>
    Public Class CPrintButton
        Inherits CButton
    End Class

End Namespace
