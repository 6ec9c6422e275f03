Imports DevExpress.XtraEditors

Namespace Global.TMS.GUI.Control

    ''' <summary>Base of the edit dialogs.</summary>
    Public Class CBaseForm
        Inherits XtraForm

        ''' <summary>
        ''' Binds every editor directly in container whose Tag is "TABLE.COLUMN" to
        ''' ds.Tables(TABLE).Rows(0)(COLUMN), both ways: the editor shows the value, an edit writes it
        ''' into the row, and a value that code writes into the row shows in the editor.
        ''' </summary>
        Public Sub BindFields(container As System.Windows.Forms.Control, ds As DataSet)
            For Each c As System.Windows.Forms.Control In container.Controls
                Dim tag As String = TryCast(c.Tag, String)
                If String.IsNullOrEmpty(tag) OrElse Not (TypeOf c Is TextEdit OrElse TypeOf c Is CheckEdit) Then Continue For
                Dim parts As String() = tag.Split("."c)
                If parts.Length <> 2 OrElse Not ds.Tables.Contains(parts(0)) Then Continue For
                Dim t As DataTable = ds.Tables(parts(0))
                If t.Rows.Count = 0 OrElse Not t.Columns.Contains(parts(1)) Then Continue For
                ' The binding lives on through the handlers it adds to the editor and the table.
                Dim binding As New FieldBinding(c, t.Rows(0), t.Columns(parts(1)))
            Next
        End Sub

        Private Class FieldBinding
            Private ReadOnly Editor As System.Windows.Forms.Control
            Private ReadOnly row As DataRow
            Private ReadOnly col As DataColumn
            Private busy As Boolean

            Public Sub New(editor As System.Windows.Forms.Control, row As DataRow, col As DataColumn)
                Me.Editor = editor
                Me.row = row
                Me.col = col
                ToEditor()
                If TypeOf editor Is TextEdit Then
                    AddHandler DirectCast(editor, TextEdit).EditValueChanged, AddressOf EditorChanged
                Else
                    AddHandler DirectCast(editor, CheckEdit).EditValueChanged, AddressOf EditorChanged
                End If
                AddHandler row.Table.ColumnChanged, AddressOf ColumnChanged
            End Sub

            Private ReadOnly Property RowUsable As Boolean
                Get
                    Return row.RowState <> DataRowState.Deleted AndAlso row.RowState <> DataRowState.Detached
                End Get
            End Property

            Private Sub ToEditor()
                If Not RowUsable Then Return
                Dim v As Object = row(col)
                Dim ed As Object = Editor
                busy = True
                Try
                    ed.EditValue = If(v Is DBNull.Value, Nothing, v)
                Finally
                    busy = False
                End Try
            End Sub

            Private Sub EditorChanged(sender As Object, e As EventArgs)
                If busy OrElse Not RowUsable Then Return
                Dim ed As Object = Editor
                Dim v As Object = ed.EditValue
                Dim nv As Object
                If v Is Nothing OrElse v Is DBNull.Value Then
                    nv = DBNull.Value
                ElseIf col.DataType Is GetType(String) Then
                    nv = v.ToString()
                ElseIf TypeOf v Is String AndAlso CStr(v).Trim() = "" Then
                    nv = DBNull.Value
                Else
                    Try
                        nv = Convert.ChangeType(v, col.DataType)
                    Catch ex As Exception
                        Return
                    End Try
                End If
                If SameValue(row(col), nv) Then Return
                busy = True
                Try
                    row(col) = nv
                Catch ex As Exception
                    ' A value the column refuses (too long, out of range) is ignored.
                Finally
                    busy = False
                End Try
            End Sub

            ''' <summary>Equal values; for text columns DBNull and "" count as the same.</summary>
            Private Function SameValue(a As Object, b As Object) As Boolean
                If col.DataType Is GetType(String) Then
                    If a Is DBNull.Value Then a = ""
                    If b Is DBNull.Value Then b = ""
                End If
                Return Object.Equals(a, b)
            End Function

            Private Sub ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)
                If Not busy AndAlso e.Row Is row AndAlso e.Column Is col Then ToEditor()
            End Sub
        End Class
    End Class

End Namespace
