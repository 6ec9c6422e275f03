Namespace Global.TMS.GUI.Control

    Public Class CDateEdit
        Inherits DevExpress.XtraEditors.DateEdit

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New()
            ' Joining the designer's container disposes the editor with it; Nothing skips that.
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
