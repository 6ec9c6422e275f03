Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' Only a CButton subtype; no properties, events or handlers are added.
    ''' </summary>
    Public Class CSaveButton
        Inherits CButton
    End Class

End Namespace
