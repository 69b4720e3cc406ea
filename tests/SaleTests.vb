Imports System.IO
Imports Mono.Data.Sqlite
Imports QuateVik
Imports Xunit

Public Class SaleTests
    Private Shared ReadOnly Property F As Form_DIRECTA
        Get
            Return QuateVik.My.MyProject.Forms.Form_DIRECTA
        End Get
    End Property

    Private Shared Function Query(db As String, sql As String) As DataTable
        Dim t As New DataTable
        Using c As New SqliteConnection("Data Source=C:\VELNOTOR\GYM\DATA\" & db & ".mdb"), a As New SqliteDataAdapter(sql, c)
            a.Fill(t)
        End Using
        Return t
    End Function

    ' Products as Form_ADMIN's articles tab leaves them (slot 3 has no price: no button; slot 40 is past the
    ' 30 buttons: found by search only), the stock limit (DATOS 15) and the direct-sale ticket mode (DATOS 13).
    Private Shared Sub Shop(Optional limit As String = "False", Optional mode As String = "NO IMPRIMIR")
        NewWorkFolder()
        Query("DBA", "update DATOS set DESCRIPCION='AGUA NATURAL 1 LITRO', NOM_CORTO='AGUA', PRECIO_ART='15', COD_CORTO='A1', COD_BARRAS='7501000000017', EXISTENCIA=10 where ID=1;" &
              "update DATOS set DESCRIPCION='PROTEINA WHEY 1 KG', NOM_CORTO='PROTEINA', PRECIO_ART='350', COD_CORTO='P2', COD_BARRAS='7501000000024', EXISTENCIA=0 where ID=2;" &
              "update DATOS set DESCRIPCION='TOALLA', NOM_CORTO='TOALLA', EXISTENCIA=3 where ID=3;" &
              "update DATOS set DESCRIPCION='GUANTES DE BOX', NOM_CORTO='GUANTES', PRECIO_ART='80', COD_CORTO='G40', COD_BARRAS='7501000000406', EXISTENCIA=5 where ID=40;" &
              "update DATOS set T1='" & limit & "' where ID=15; update DATOS set BASES_DE_DATOS='" & mode & "' where ID=13")
    End Sub

    ' Opens the sale from the main form's button and runs one step per tick (100 ms) in its modal loop, a
    ' Form_LOGIN being answered as ADMIN; returns once the sale form has closed.
    Private Shared Sub Sale(ParamArray steps As Action())
        Dim n = 0, busy = False
        Gym.OnTick = Sub()
                         Console.Error.WriteLine("DBG " & n & " " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType().Name & ":" & x.Text)) & " | " & String.Join(" / ", Boxes))
                         Dim l = Open(Of Form_LOGIN)()
                         If l IsNot Nothing AndAlso l.Visible Then l.TextBox1.Text = "1120" : l.Button1.PerformClick() : Return
                         If busy OrElse n >= steps.Length Then Return
                         busy = True : n += 1
                         Try
                             steps(n - 1)()
                         Finally
                             busy = False
                         End Try
                     End Sub
        QuateVik.My.MyProject.Forms.Form_DIRECTA = Nothing
        Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        p.Show()
        p.Button2.PerformClick()
        Gym.OnTick = Nothing
        p.Close()
        Dim bad = Boxes.FirstOrDefault(Function(b) b.StartsWith("OnTick: "))
        If bad IsNot Nothing Then Throw New Exception(bad)
    End Sub

    ' A mouse button pressed on a product button, raised as the form wires it (MouseDown).
    Private Shared Sub Press(b As Button, Optional which As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {New MouseEventArgs(which, 1, 5, 5, 0)})
    End Sub

    Private Shared Sub Login()
        F.Button46.PerformClick()
    End Sub

    Private Shared Sub Cancel()
        Gym.Answer = DialogResult.Yes
        F.Close()
    End Sub

    Private Shared Function Nothing_() As Action
        Return Sub()
               End Sub
    End Function

    ' Q6 opening: a button per priced product named by NOM_CORTO; Cobrar waits for a user and a total.
    <Fact>
    Public Sub OpensWithPricedProductButtonsAndCobrarNeedsUserAndTotal()
        Shop()
        Dim seen As New List(Of Object)
        OnUi(Sub() Sale(Nothing_(),
                        Sub() seen.AddRange({F.Button1.Visible, F.Button1.Text, F.Button2.Visible, F.Button3.Visible, F.Button31.Enabled}),
                        Sub() Login(), Nothing_(),
                        Sub() seen.Add(F.Button31.Enabled),
                        Sub() Press(F.Button1),
                        Sub() seen.AddRange({F.Button31.Enabled, F.TextBox8.Text}),
                        AddressOf Cancel))
        Assert.Equal({True, "AGUA", True, False, False, False, True, "ADMIN"}, seen.ToArray())
    End Sub

    ' Q6 left click adds a piece, right click removes one; the ticket preview and total follow.
    <Fact>
    Public Sub LeftClickAddsRightClickRemovesAndPreviewFollows()
        Shop()
        Dim seen As New List(Of Object)
        Dim preview As String() = Nothing
        OnUi(Sub() Sale(Nothing_(),
                        Sub() Press(F.Button1), Sub() Press(F.Button1), Sub() Press(F.Button2),
                        Sub()
                            seen.Add(F.tt_TODO.Text)
                            preview = F.ListBox4.Items.Cast(Of Object).Select(Function(i) CStr(i)).Where(Function(s) s <> "").ToArray()
                        End Sub,
                        Sub() Press(F.Button1, MouseButtons.Right), Sub() Press(F.Button2, MouseButtons.Right),
                        Sub() seen.AddRange({F.tt_TODO.Text, F.ListBox4.Items.Cast(Of Object).Count(Function(i) CStr(i).Contains("PROTEINA"))}),
                        AddressOf Cancel))
        Assert.Equal({"380", "15", 0}, seen.ToArray())
        Assert.Contains(" 2 AGUA NATURAL $  15 $  30", preview)
        Assert.Contains(" 1 PROTEINA WHE $ 350 $ 350", preview)
        Assert.Contains(preview, Function(l) l.Contains("TOTAL") AndAlso l.EndsWith("380"))
    End Sub
End Class
