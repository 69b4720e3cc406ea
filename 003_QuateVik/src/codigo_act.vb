''' <summary>
''' Activation form that checks a typed code against the code shown on the main form and, on a
''' match, saves both main-form codes to settings. A countdown started on load closes the form
''' unattended; the button closes it whether or not the code matched.
''' </summary>
Public Class codigo_act
    ''' <summary>
    ''' Starts at 31 so the first tick shows 30.
    ''' </summary>
    Dim tiempo As Integer = 31

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Exact string comparison; a mismatch closes the form without saving.
        If TextBox1.Text = Form_PRINCIPAL.LabelCODIGOZ1.Text Then
            My.Settings.uno1 = TextBox1.Text
            My.Settings.uno2 = Form_PRINCIPAL.LabelCODIGOZ2.Text
            My.Settings.Save()
            MsgBox("Codigo ingresado, vuelva a iniciar el sistema.")
        End If
        Me.Close()
    End Sub

    Private Sub codigo_act_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelCA.Text = Form_PRINCIPAL.LabelCODIGOZ1.Text
        Label18.Text = Form_PRINCIPAL.Label18.Text
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tiempo = tiempo - 1
        LabelTM.Text = ".." & tiempo & ".."
        LabelTM.Refresh()
        If tiempo <= 0 Then
            Me.Close()
            Timer1.Stop()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress 'Codigo de seguridad para que la clave de actualización sea solo con numeros
        ' InStr returns 0 for any key other than a digit, space, backspace or Enter, so that key
        ' is blanked out.
        If InStr(1, "1234567890 " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If
        ' Enter passes the filter only to be swallowed here, so it never reaches the text box.
        If e.KeyChar = Chr(13) Then
            e.KeyChar = ""
            e.Handled = True
        End If
    End Sub
End Class
