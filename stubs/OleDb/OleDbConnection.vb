' Stands in for System.Data.OleDb.OleDbConnection and OleDbException (Microsoft Access engine, Provider=Microsoft.ACE.OLEDB.12.0):
' opens the file named by Data Source with SQLite through Mono.Data.Sqlite. The file must exist, as with Jet.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private cadena As String = ""
        Friend Db As SqliteConnection

        Public Property ConnectionString As String
            Get
                Return cadena
            End Get
            Set(value As String)
                If Db IsNot Nothing Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                cadena = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            ' Only Data Source is read; Provider and any other keyword go unchecked here, whereas
            ' OLE DB refuses a connection string that names no provider.
            Dim archivo = Text.RegularExpressions.Regex.Match(cadena, "Data Source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            If Not IO.File.Exists(archivo) Then Throw New OleDbException("Could not find file '" & archivo & "'.")
            Db = New SqliteConnection("Data Source=" & archivo)
            Db.Open()
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub
    End Class

    Public Class OleDbException
        Inherits Common.DbException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
