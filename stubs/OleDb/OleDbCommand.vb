' Stands in for System.Data.OleDb.OleDbCommand and OleDbParameterCollection (Microsoft Access engine):
' runs the Access SQL on SQLite, turning #MM/dd/yyyy# literals and date parameters into 'yyyy-MM-dd HH:mm:ss'
' text, putting BETWEEN bounds low to high as Jet accepts either order, and binding ? parameters by position.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Private ReadOnly sql As String
        Private ReadOnly conexion As OleDbConnection
        Private Const Canonica As String = "yyyy-MM-dd HH:mm:ss"

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            sql = cmdText
            conexion = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c = Preparar()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c = Preparar()
                Dim v = c.ExecuteScalar()
                ' Max() of a DATETIME column loses the column type in SQLite; the stored text comes back as a Date.
                If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$") Then Return DateTime.ParseExact(v, Canonica, CultureInfo.InvariantCulture)
                Return v
            End Using
        End Function

        Friend Function Fill(tabla As DataTable) As Integer
            Dim cerrada = conexion IsNot Nothing AndAlso conexion.State = ConnectionState.Closed
            If cerrada Then conexion.Open()
            Try
                Using c = Preparar(), a As New SqliteDataAdapter(c)
                    Return a.Fill(tabla)
                End Using
            Finally
                If cerrada Then conexion.Close()
            End Try
        End Function

        Private Function Preparar() As SqliteCommand
            If conexion Is Nothing OrElse conexion.Db Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            Dim c As New SqliteCommand(Traducir(sql), conexion.Db)
            For Each v In Parameters.Valores
                c.Parameters.Add(New SqliteParameter() With {.Value = AlmacenDeFecha(v)})
            Next
            Return c
        End Function

        Private Const Literal As String = "#(\d{1,2})/(\d{1,2})/(\d{4})#"

        Private Shared Function Traducir(texto As String) As String
            texto = Regex.Replace(texto, "BETWEEN\s*" & Literal & "\s*AND\s*" & Literal, AddressOf Entre, RegexOptions.IgnoreCase)
            Return Regex.Replace(texto, Literal, Function(m) "'" & Canon(FechaJet(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value)) & "'")
        End Function

        Private Shared Function Entre(m As Match) As String
            Dim a = FechaJet(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value)
            Dim b = FechaJet(m.Groups(4).Value, m.Groups(5).Value, m.Groups(6).Value)
            Return "BETWEEN '" & Canon(If(a < b, a, b)) & "' AND '" & Canon(If(a < b, b, a)) & "'"
        End Function

        Private Shared Function Canon(f As DateTime) As String
            Return f.ToString(Canonica, CultureInfo.InvariantCulture)
        End Function

        ' Jet reads #a/b/yyyy# month first and day first only when the month would be over 12.
        Private Shared Function FechaJet(a As String, b As String, y As String) As DateTime
            If CInt(a) > 12 Then Return New DateTime(CInt(y), CInt(b), CInt(a))
            Return New DateTime(CInt(y), CInt(a), CInt(b))
        End Function

        ' Dates reach the engine as Date values or as text in the culture's own format (dd/MM/yyyy in es-MX).
        Private Shared Function AlmacenDeFecha(v As Object) As Object
            Dim f As DateTime
            If TypeOf v Is DateTime Then Return Canon(v)
            ' A number bound to a text column is stored as Jet writes it (-300, not SQLite's -300.0).
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
            If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\d{1,2}/\d{1,2}/\d{4}") AndAlso DateTime.TryParse(v, f) Then Return Canon(f)
            Return v
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        ' OLE DB binds ? markers by position; the name is not used.
        Public Sub AddWithValue(parameterName As String, value As Object)
            Valores.Add(value)
        End Sub
    End Class

End Namespace
