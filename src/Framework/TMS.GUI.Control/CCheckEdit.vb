Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' A plain CheckEdit, so CBaseForm.BindFields binds it through EditValue.
    ''' </summary>
    Public Class CCheckEdit
        Inherits DevExpress.XtraEditors.CheckEdit
    End Class

End Namespace
