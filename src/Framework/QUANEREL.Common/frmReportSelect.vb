Namespace Global.QUANEREL.Common

    ''' <summary>Choose and print a report of one record (SourceName = business name, rowID = its key).</summary>
    Public Class frmReportSelect
        Inherits Form
        ' filled by the Excel-import / report work

        Public SourceName As String
        Public rowID As String

        Public Sub New()
        End Sub
    End Class

End Namespace
