' Keeps keyboard entry on TextBox1 and sets up the window when it first appears. Clicks on the
' other text boxes (TextBox3, TextBoxT_SEG2 and the TextBox_RELOJ family) send focus back to
' TextBox1. Each time TextBox1 gains focus, it can switch NumLock on, depending on a user setting.
' When the form is first shown, its title bar copies the text of a label on Form_PRINCIPAL. The
' remaining handlers have empty bodies.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Text.Encoding
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Media
Imports System.Threading.Thread


Partial Public Class Form_REGISTRO
    Inherits System.Windows.Forms.Form

#Region "SOFTWARE PARA MEJORAR LA ATENCION CON LOS CLIENTES"

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub TextBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Click
        ' Returning focus to TextBox1 on click means keystrokes never land in this box. The clock
        ' boxes below use the same pattern.
        TextBox1.Focus()

    End Sub

    Private Sub TextBoxT_SEG2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxT_SEG2.TextChanged

    End Sub

    Private Sub TextBoxT_SEG2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxT_SEG2.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RELOJ.TextChanged

    End Sub

    Private Sub TextBox_RELOJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJ.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJ2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RELOJ2.TextChanged

    End Sub

    Private Sub TextBox_RELOJ2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJ2.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RELOJm.TextChanged

    End Sub

    Private Sub TextBox_RELOJm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJm.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJm2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RELOJm2.TextChanged

    End Sub

    Private Sub TextBox_RELOJm2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJm2.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RELOJs.TextChanged

    End Sub

    Private Sub TextBox_RELOJs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJs.Click
        TextBox1.Focus()

    End Sub

    Private Sub TextBox_RELOJs2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RELOJs2.Click
        TextBox1.Focus()

    End Sub

    Private Sub Form_REGISTRO_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The refreshes before and after the title change force an immediate repaint while the
        ' form is first being shown.
        Me.Refresh()
        ' Label12 is read from the Form_PRINCIPAL default instance once, at Shown. Later changes
        ' to that label do not update this title.
        Me.Text = "Kovalen Soft | GYM-PRO | Registro - " + Form_PRINCIPAL.Label12.Text
        Me.Refresh()

    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp

    End Sub

    Private Sub TextBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Enter

    End Sub

    Private Sub Form_REGISTRO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter


    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus

        ' The nll1 user setting switches this NumLock behaviour on or off. When it is False,
        ' gaining focus does nothing.
        If My.Settings.nll1 = True Then
            If My.Computer.Keyboard.NumLock = False Then
                ' SendKeys "{NUMLOCK}" toggles the key rather than setting it, so it is only sent
                ' while NumLock is off. The toggle then turns it on. The False argument means
                ' SendKeys does not wait for the keystroke to be processed.
                CreateObject("WScript.Shell").SendKeys("{NUMLOCK}", False)
            End If
        End If

    End Sub

    Private Sub DataGridViewVISITAS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewVISITAS.CellContentClick

    End Sub

#End Region

End Class
