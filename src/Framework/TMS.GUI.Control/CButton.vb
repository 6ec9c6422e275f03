Namespace Global.TMS.GUI.Control

    ''' <summary>The project's button; its look comes from the designer's Appearance settings.</summary>
    Public Class CButton
        Inherits DevExpress.XtraEditors.SimpleButton

        Public Property ButtonColor As buttonColor = buttonColor.Default
    End Class

End Namespace
