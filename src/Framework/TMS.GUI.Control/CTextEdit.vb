Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' A plain TextEdit, so CBaseForm.BindFields binds it through EditValue.
    ''' </summary>
    Public Class CTextEdit
        Inherits DevExpress.XtraEditors.TextEdit
    End Class

End Namespace
