''' <summary>
''' Shows an activation dialog whose behavior depends on the command-line argument. One value
''' rewrites a version file and exits, another shows the form with contact links and loads a request
''' code from disk, and any other value ends the program. A per-user setting, q8, counts stored
''' codes, and Form1_Load subtracts it from a fixed ceiling to show the remaining tries, disabling
''' input once the ceiling is reached. Button4 pastes a code from the clipboard into TextBox2 after
''' length checks. Button2 writes that code to a file, deletes the request-code file, bumps the
''' counter and closes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Command$() returns the whole argument text as one string, so the comparisons in Form1_Load
    ''' match only when the program is started with exactly that text and nothing else.
    ''' </summary>
    Public cadena As String = Command$()
    ''' <summary>
    ''' Click tally used only by Label11_Click, kept for the life of the form.
    ''' </summary>
    Dim conteo = 0
    ''' <summary>
    ''' Copies the request-code file's whole text into TextBoxSN_SOL, which Button3, Button4 and
    ''' Button5 read later. If the file is absent, the box keeps its designer text and Label1
    ''' reports the error instead.
    ''' </summary>
    Private Sub abrir_archivo()

        Dim Archivo As String
        Archivo = "C:\VELNOTOR\GYM\CSA.cod" 'Aquí asignas el nombre del archivo que quieras abrir.
        If System.IO.File.Exists(Archivo) Then '<-- Si el archivo existe: 
            Dim Texto As String
            Texto = My.Computer.FileSystem.ReadAllText(Archivo) '<-- Aquí guardas el texto que contenga el archivo.
            TextBoxSN_SOL.Text = Texto
        Else Label1.Text = "Error: Archivo no encontrado, intente nuevamente."
        End If


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' q8 is stored as text, and Val reads empty or non-numeric text as 0, so a fresh setting
        ' shows the full ceiling. Example: q8 = "6230" gives 6235 - 6230 = 5, shown as "5 intentos
        ' restantes."
        Label12.Text = My.Settings.q8
        LabelINTENTOS.Text = 6235 - Val(Label12.Text)
        ' This test and the one below agree: remaining is at most 0 exactly when the count is at
        ' least 6235, so "Bloqueado." here coincides with the disabled inputs.
        If Val(LabelINTENTOS.Text) <= 0 Then
            LabelINTENTOS.Text = "Bloqueado."
        Else
            LabelINTENTOS.Text = LabelINTENTOS.Text & " intentos restantes."
        End If
        If Val(Label12.Text) >= 6235 Then 'AQUI LIMITO INTENTOS//-------------------------------------------------------------------
            Button4.Enabled = False
            Button2.Enabled = False
            TextBox2.Enabled = False
            TextBox2.Text = "Bloqueado."
            TextBox2.ReadOnly = True
        End If
        Label1.Text = "" 'limpiamos si es que tiene algo- BLINDAJE
        Label2.Text = ""
        Label3.Text = ""
        Threading.Thread.Sleep(2000) 'ESPERAMOS 2 segundos para descanso
        '--------------------------------------------------------------------------------------

        If cadena = "1346" Then
            If System.IO.File.Exists("C:\VELNOTOR\GYM\VERSION.cod") Then
                Kill(("C:\VELNOTOR\GYM\VERSION.cod")) 'BORRAMOS  
            End If
            Threading.Thread.Sleep(1000) 'ESPERAMOS 1 segundo para descanso
            '--------------------------------------------------------------------------------------
            Dim surtidora As System.IO.StreamWriter
            ' Opening with append set to False creates or truncates the file, so it holds only the
            ' two lines written here. End then stops the program at once, so the form is never
            ' shown in this mode.
            surtidora = My.Computer.FileSystem.OpenTextFileWriter("C:\VELNOTOR\GYM\VERSION.cod", False)
            surtidora.WriteLine("Versión: 2.9.9")
            surtidora.WriteLine("Versión Completa")
            surtidora.Dispose()
            surtidora.Close()
            End 'este cierra todos los subprocesos
            Threading.Thread.Sleep(1000) 'ESPERAMOS 1 segundo para descanso
            '--------------------------------------------------------------------------------------
        End If '<-terminamos write file

        If cadena = "2356" Then
            Me.WindowState = FormWindowState.Normal 'mostramos si la clave es 2356
            ' Mono stacks a form's controls in their order only when it shows the form at normal size. This
            ' one started minimized, so they stay as they were made: the code boxes under their bars and the
            ' highlight boxes over the contact icons. Raising each, from the last to the first, restores it.
            For i = 1 To Controls.Count
                ' Each pass raises whatever control sits last, and BringToFront moves it to index
                ' 0. Example with A, B, C: raising C, then B, then A leaves the order A, B, C
                ' again.
                Controls(Controls.Count - 1).BringToFront()
            Next
            Me.Refresh()
            Label1.Text = "Error: No activado."
            Label2.Text = "Contactenos, nosotros podemos ayudarle."
            Label3.Text = "VelnoTor Technologies."
            PictureBox1.Visible = True 'MUESTRO LOGOS Y LINKS -POR LAS DUDAS-
            PictureBox2.Visible = True
            PictureBox5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True

            Label4.Visible = True
            Button1.Visible = True
            ' abrir_archivo runs only on this path, so TextBoxSN_SOL is filled only when the form
            ' is actually shown.
            Threading.Thread.Sleep(1000) 'ESPERAMOS 1 segundo para descanso
            '---------------------------------ya creamos el archivo con SN- PODEMOS CONTINUAR-------------------------------
            abrir_archivo()

        Else 'SI NO ES ESA CLAVE..NO HACER NADA Y CERRAR
            ' Any other argument, including none, hides the form and ends the program.
            Me.Visible = False
            ' Update paints the hidden state before End stops the process.
            Me.Update()
            End
        End If

    End Sub

    '----------------eventos de botones y links------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without storing a code or changing q8.
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' TopMost is cleared before the launch so the opened window is not held beneath this form,
        ' and it is not set back afterwards.
        Me.TopMost = False
        System.Diagnostics.Process.Start("https://www.facebook.com/softwarevendor.page")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.TopMost = False
        System.Diagnostics.Process.Start("https://wa.me/15550100100")
    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("https://www.facebook.com/VelnoTorMX/")
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter

        ' PictureBox3 is the hover highlight for PictureBox1: MouseEnter shows it, MouseLeave
        ' hides it, and Refresh repaints at once.
        PictureBox3.Visible = True
        PictureBox3.Refresh()
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox3.Visible = False
        PictureBox3.Refresh()
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        ' Same show-on-enter, hide-on-leave pairing, with PictureBox4 over PictureBox2;
        ' PictureBox6 pairs with PictureBox5 below.
        PictureBox4.Visible = True
        PictureBox4.Refresh()

    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox4.Visible = False
        PictureBox4.Refresh()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("mailto:soporte@correo.example")
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Me.TopMost = False
        System.Diagnostics.Process.Start("mailto:contacto@renvovel.example")
    End Sub

    Private Sub PictureBox5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseEnter
        PictureBox6.Visible = True
        PictureBox6.Refresh()

    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox6.Visible = False
        PictureBox6.Refresh()

    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Only the length is checked here, so text typed directly into TextBox2 needs just 51
        ' characters or more.
        If Len(TextBox2.Text) > 50 Then ' <---------------YA TENEMOS EL CODIGO, GRABAMOS ARCHIVO
            Dim surtidora As System.IO.StreamWriter
            ' Append False overwrites the file, so it keeps only the latest code.
            surtidora = My.Computer.FileSystem.OpenTextFileWriter("C:\VELNOTOR\GYM\SGP.cod", False)
            surtidora.WriteLine("Código de Activación:")
            surtidora.WriteLine(TextBox2.Text)
            surtidora.Dispose()
            surtidora.Close()
            Threading.Thread.Sleep(2000)

            ' With the request-code file gone, the next shown launch finds it missing in
            ' abrir_archivo and Label1 shows the error.
            If System.IO.File.Exists("C:\VELNOTOR\GYM\CSA.cod") Then
                Kill(("C:\VELNOTOR\GYM\CSA.cod"))
            End If
            MsgBox("Código almacenado correctamente.", vbOKOnly, "SSTS")
            ' The counter grows only when a code is stored, not when one is rejected. Example:
            ' Label12 showing "7" stores "8", and the next launch shows 6227 remaining.
            My.Settings.q8 = (Val(Label12.Text) + 1).ToString '--CONTAMOS VECES QUE LO INTENTO-PODEMOS PONER LIMITE
            My.Settings.Save()
            Me.Close() 'CERRAMOS FORM
        Else
            MsgBox("Código no válido.", vbOKOnly, "Información")
        End If

    End Sub


    '---------------------------COPIAR EL CODIGO SYS 
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Clipboard.Clear()
        Clipboard.SetText(TextBoxSN_SOL.Text)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' With no text on the clipboard, nothing happens and no message appears.
        If Clipboard.ContainsText Then
            Dim strClipBoardData As String = Clipboard.GetText
            ' Spaces are stripped before the checks, so a code pasted with spacing is measured by
            ' its other characters.
            strClipBoardData = strClipBoardData.Replace(" ", "")
            strClipBoardData.Replace(" ", "")
            strClipBoardData.Replace(" ", "")
            strClipBoardData.Replace(" ", "")
            strClipBoardData.Replace(" ", "")
            ' Accepted text is 81 to 99 characters long and must differ from the request code, so
            ' pasting back the copied request code is rejected. Example: 90 characters pass, but
            ' 100 do not.
            If Len(strClipBoardData) < 100 And strClipBoardData <> TextBoxSN_SOL.Text And Len(strClipBoardData) > 80 Then
                TextBox2.Text = strClipBoardData
            Else
                MsgBox("Código no válido.", vbOKOnly, "SSTS")
            End If
        End If
    End Sub



    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        MsgBox("Se abrirá el navegador web donde deberá escribir sus datos completos y el correo con el que realizó o realizará el pago de la licencia de uso.", vbOKOnly, "Información")
        ' EscapeDataString percent-encodes the request code so characters such as + or / survive
        ' as one query value.
        Dim appPath As String = TextBoxSN_SOL.Text.ToString
        System.Diagnostics.Process.Start("https://www.renvovel.example/registro299.html?texto_web=" & Uri.EscapeDataString(appPath))
    End Sub

    Private Sub ButtonPAGAR_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPAGAR.Click
        MsgBox("Se abrirá el navegador web directamente donde podrá realizar el pago de la licencia de forma segura.", vbOKOnly, "Información")
        System.Diagnostics.Process.Start("https://www.renvovel.example/download.html")
    End Sub

    Private Sub TextBoxSN_SOL_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxSN_SOL.TextChanged

    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub TextBox1_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("https://www.renvovel.example")
    End Sub

    Private Sub Label11_Click(sender As System.Object, e As System.EventArgs) Handles Label11.Click
        ' Once conteo passes 50, desbloqueo opens modally. conteo is never reset, so every click
        ' after the 50th opens it again.
        conteo += 1
        If conteo > 50 Then
            desbloqueo.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10.Click

    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        System.Diagnostics.Process.Start("https://www.renvovel.example")
    End Sub
End Class
