Imports System.IO
Imports Mono.Data.Sqlite
Imports Xunit
Imports QuateVik

Public Class ConsultaTests
    ' Runs one statement on C:\VELNOTOR\GYM\DATA\<db>.mdb of the working folder.
    Private Shared Sub Sql(db As String, text As String)
        Using c As New SqliteConnection("Data Source=C:\VELNOTOR\GYM\DATA\" & db & ".mdb")
            c.Open()
            Using cmd As New SqliteCommand(text, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function D(days As Integer) As String
        Return Now.Date.AddDays(days).ToString("yyyy-MM-dd 00:00:00")
    End Function

    <Fact>
    Public Sub Explore()
        NewWorkFolder()
        Sql("DATA1", "insert into CLIENTES values ('5','ANA LOPEZ','','','ana@example.com','" & D(20) & "','','" & D(-100) & "','Mes','','')")
        Sql("DATA1", "insert into CLIENTES values ('6','BETO RUIZ','','','beto@example.com','" & D(-1) & "','','" & D(-100) & "','Mes','','')")
        Sql("DBVI", "insert into VISITAS (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA,TEMPERATURA) values ('5','ANA LOPEZ','" & D(0) & "','VIGENTE','08:00:00','36.5')")
        Sql("DBVI", "insert into VENCIDOS_VISITA (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA) values ('6','BETO RUIZ','" & D(0) & "','VENCIDO','09:00:00')")
        Dim seen As String = "", n = 0
        OnUi(Sub()
                 Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
                 p.Show()
                 Wait(500)
                 Gym.OnTick = Sub()
                                  Dim f = Open(Of Form_CONSULTA)()
                                  If f IsNot Nothing AndAlso f.Visible Then
                                      n += 1
                                      If n = 15 Then
                                          seen = f.Label1.Text & "/" & f.Label2.Text & "/" & f.Label7.Text & "/" & f.Button2.Enabled
                                          Process.Start("import", "-window root /tmp/consulta1.png").WaitForExit()
                                          f.Close()
                                      End If
                                  End If
                              End Sub
                 p.Button3.PerformClick()
             End Sub)
        Console.WriteLine("SEEN " & seen & " BOXES " & String.Join(" | ", Boxes))
    End Sub
End Class
