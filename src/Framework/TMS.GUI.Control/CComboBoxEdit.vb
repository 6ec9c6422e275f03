Namespace Global.TMS.GUI.Control

    Public Class CComboBoxEdit
        Inherits DevExpress.XtraEditors.ComboBoxEdit

        ''' <summary>A code-list name; the designers leave it empty and fill Properties.Items themselves.</summary>
        Public Property TypeCode As String = ""
    End Class

End Namespace
