Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' A DevExpress ImageComboBoxEdit with nothing added or overridden.
    ''' </summary>
    Public Class CImageComboBoxEdit
        Inherits DevExpress.XtraEditors.ImageComboBoxEdit
    End Class

End Namespace
