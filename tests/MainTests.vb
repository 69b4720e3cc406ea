Imports System.IO
Imports QuateVik
Imports Xunit

Public Class MainTests
    Private Shared ReadOnly Property P As Form_PRINCIPAL
        Get
            Return QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        End Get
    End Property

    ' The main form loads DATOS and USUARIOS for every screen, in ID order.
    <Fact>
    Public Sub StartLoadsDatosAndUsuarios()
        NewWorkFolder()
        OnUi(Sub()
                 P.Show()
                 Assert.Equal(500, P.DataGridView2.Rows.Count)
                 Assert.Equal("NO IMPRIMIR", P.DataGridView2(1, 10).Value)
                 Assert.Equal("False", P.DataGridView2("T1", 14).Value)
                 Assert.Equal(7, P.DataGridView3.Rows.Count)
                 Assert.Equal("ADMIN", P.DataGridView3(1, 0).Value)
                 P.Close()
             End Sub)
        Assert.Empty(Boxes)
    End Sub

    ' Without its database the main form reports the engine's error, as with Jet, and shows no data.
    <Fact>
    Public Sub StartWithoutDatabaseReportsIt()
        NewWorkFolder()
        File.Delete("C:\VELNOTOR\GYM\DATA\DBA.mdb")
        OnUi(Sub()
                 P.Show()
                 Assert.Equal(0, P.DataGridView2.Rows.Count)
                 P.Close()
             End Sub)
        Assert.Contains(Boxes, Function(b) b.Contains("DBA.mdb"))
        Assert.False(File.Exists("C:\VELNOTOR\GYM\DATA\DBA.mdb"))
    End Sub

    ' A member number shows that member; expiry today or earlier is VENCIDO; an unknown number clears.
    <Fact>
    Public Sub MemberLookUp()
        NewWorkFolder()
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, vig_cliente, ini_cliente) values " &
              "('7', 'ANA LOPEZ', '" & Now.Date.AddDays(1).ToString("yyyy-MM-dd") & " 00:00:00', '2020-03-01 00:00:00'), " &
              "('8', 'LUIS PEREZ', '" & Now.Date.ToString("yyyy-MM-dd") & " 00:00:00', '2020-03-01 00:00:00')")
        OnUi(Sub()
                 P.Show()
                 P.TextBox4.Text = "7"
                 Assert.Equal({"ANA LOPEZ", "VIGENTE", "7", "01/03/2020", Now.Date.AddDays(1).ToString("dd/MM/yyyy")},
                              {P.Label8.Text, P.Label4.Text, P.Label7.Text, P.LabelALTA.Text, P.Label10.Text})
                 P.TextBox4.Text = "8"
                 Assert.Equal("VENCIDO", P.Label4.Text)
                 P.TextBox4.Text = "9"
                 Assert.Equal("", P.Label8.Text & P.Label4.Text & P.Label7.Text)
                 P.Close()
             End Sub)
    End Sub

    ' A wrong password is refused and fills nothing; the right one fills the session labels.
    <Fact>
    Public Sub LoginChecksPassword()
        NewWorkFolder()
        OnUi(Sub()
                 P.Show()
                 Dim pass = "9999"
                 Gym.OnTick = Sub()
                                  Dim l = Open(Of Form_LOGIN)()
                                  If l Is Nothing OrElse Not l.Visible Then Return
                                  l.TextBox1.Text = pass
                                  l.Button1.PerformClick()
                              End Sub
                 Form_LOGIN_Show()
                 Assert.Equal("", P.Label_NU.Text & P.Label_TU.Text)
                 Assert.Contains("Usuario o contraseña incorrectos.", Boxes)
                 pass = "1120"
                 Form_LOGIN_Show()
                 Assert.Equal({"ADMIN", "ADMINISTRADOR"}, {P.Label_NU.Text, P.Label_TU.Text})
                 P.Close()
             End Sub)
    End Sub

    ' The wrong password leaves the dialog open: the stand-in user closes it after one refusal.
    Private Shared Sub Form_LOGIN_Show()
        Dim login = QuateVik.My.MyProject.Forms.Form_LOGIN
        Dim refused = Boxes.Count
        Dim before = Gym.OnTick
        Gym.OnTick = Sub()
                         If Boxes.Count > refused Then login.Close() Else before()
                     End Sub
        login.ShowDialog()
        Gym.OnTick = before
    End Sub
End Class
