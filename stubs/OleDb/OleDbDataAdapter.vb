' Stands in for System.Data.OleDb.OleDbDataAdapter (Microsoft Access engine): Fill runs the select command
' through SQLite (Mono.Data.Sqlite), so columns keep the declared types even when no row comes back.

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Return SelectCommand.Fill(dataTable)
        End Function
    End Class

End Namespace
