''' <summary>
''' Shows an about and activation panel. On load it fills one label with the activation code read
''' from a file on disk and another with the authorized name got by passing a stored setting through
''' importa_descifrado. A fixed decrypted value is shown as "S/N" instead. The other handlers close
''' the form, open contact targets through the shell, show hover highlights, and open the activation
''' dialog modally, either from a label double-click or when a fixed code is typed into TextBox1.
''' </summary>
Public Class FORM_MILETOR

    Private Sub MILETOR_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim cede As String = "C:\VELNOTOR\GYM\SGP.cod"
        If System.IO.File.Exists(cede) Then
            Dim gendat As String = My.Computer.FileSystem.ReadAllText(cede)
            ' The first line ("Código de Activación:") is skipped up to its line break, CRLF on
            ' Windows or LF as msg writes it under Mono, and up to 100 characters of the code are
            ' shown. If the file is missing, the label keeps its designer text.
            LabelSN.Text = Mid(gendat, InStr(gendat, vbLf) + 1, 100)
            LabelSN.Refresh()
        End If

        ' The setting is passed through importa_descifrado on each use, so the label shows that
        ' result, not the raw stored text.
        LabelAUT.Text = "Autorizado a: " & importa_descifrado(My.Settings.CENTRO_TEXTO.ToString)

        ' importa_descifrado runs a second time for this comparison. Only an exact match with this
        ' fixed character sequence, control characters included, replaces the name with "S/N". Any
        ' other result keeps the text set just above.
        If importa_descifrado(My.Settings.CENTRO_TEXTO.ToString) = "#HH" & Chr(24) & "I;<=FFC13=" & Chr(22) & Chr(12) & ">+B" & Chr(21) & ".?2" & Chr(4) & "340" Then

            LabelAUT.Text = "Autorizado a: S/N"
        End If
        ' Setting Text has already invalidated the label, so Update paints it at once, before the
        ' form finishes loading.
        LabelAUT.Update()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FORM_MILETOR_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TextBox1.Visible = False
    End Sub

    Private Sub FORM_MILETOR_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated


    End Sub

    Private Sub Label42_Click(sender As System.Object, e As System.EventArgs) Handles Label42.Click
    End Sub

    Private Sub Label42_DoubleClick(sender As Object, e As System.EventArgs) Handles Label42.DoubleClick

        ' ShowDialog blocks this form until the activation dialog closes.
        Form_ACTIVACION.ShowDialog()
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

        ' Assigning Text inside this handler raises TextChanged again. Setting it to "ok"
        ' re-enters the handler, fails this test and returns. After the dialog closes, clearing
        ' the box re-enters it once more with the same result, so the handlers never loop.
        If TextBox1.Text = "code11208" Then
            TextBox1.Text = "ok"
            Form_ACTIVACION.ShowDialog()
            TextBox1.Text = ""
        End If

    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        ' Process.Start hands the target to the shell, which opens it in the default browser or,
        ' for the mailto targets below, the default mail client.
        Process.Start("https://www.facebook.com/contosopage")
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Process.Start("https://wa.me/15550100000")
    End Sub


    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Process.Start("mailto:contacto@contoso.example")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Process.Start("mailto:contacto@contoso.example")
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
    End Sub

    Private Sub PictureBox4_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox4.MouseEnter

    End Sub

    ''' <summary>
    ''' Each contact icon shows a companion picture while the pointer is over it and hides it on
    ''' leave. The pairs are PictureBox3 with 4, PictureBox2 with 7, and PictureBox1 with 6.
    ''' </summary>
    Private Sub PictureBox3_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox3.MouseEnter
        PictureBox4.Visible = True
    End Sub

    Private Sub PictureBox4_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox4.MouseLeave


    End Sub

    Private Sub PictureBox3_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox4.Visible = False
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox2.MouseEnter
        PictureBox7.Visible = True
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox7.Visible = False
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox6.Visible = True
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox6.Visible = False
    End Sub

    Private Sub PictureBox1A_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1A.Click
    End Sub

    Private Sub PictureBox1A_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox1A.MouseEnter

    End Sub

    Private Sub PictureBox4A_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4A.Click

    End Sub

    Private Sub PictureBox4A_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox4A.MouseLeave

    End Sub

    Private Sub Label24_Click(sender As System.Object, e As System.EventArgs) Handles Label24.Click
        Process.Start("www.contoso.example")
    End Sub
End Class
