''' <summary>
''' Shows the license terms in a read-only style text box and passes the user's choice back to
''' Form1. Accepting enables Form1's ButtonDESCARGAR, sets Form1.acepto to True and closes the form.
''' Declining sets acepto to False and closes the form. Form1 is reached through its default
''' instance, so these values land on the same Form1 object the rest of the program reads. Focus is
''' moved to Button1 when the form loads and again each time it is activated.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The whole terms text is built in one concatenated expression; pairs of vbNewLine leave a
        ' blank line between sections.
        Dim texto1 As String = ""
        texto1 = "**Términos de Licencia para el uso del Software FitControl Profesional**" & vbNewLine & vbNewLine &
    "Importante: El Software para su funcionamiento requiere de una activación en línea directamente en nuestra página web, una vez realizado el pago correspondiente de la licencia de uso. " & vbNewLine & "(Para más información visite: www.nexo-software.example)" & vbNewLine & vbNewLine &
    "1. *Licencia de Uso:*" & vbNewLine &
    "   - Nexo Software concede al comprador una licencia de uso no exclusiva, no transferible y de por vida para utilizar el software FitControl Profesional en un único equipo." & vbNewLine & vbNewLine &
    "2. *Propiedad Intelectual:*" & vbNewLine &
    "   - Todos los derechos de propiedad intelectual, incluyendo pero no limitado a, derechos de autor y marcas comerciales, están reservados a Nexo Software Technologies." & vbNewLine & vbNewLine &
    "3. *Restricciones de Uso:*" & vbNewLine &
    "   - El comprador se compromete a utilizar el software únicamente en el primer equipo en el que se instale. La reproducción, distribución o uso en múltiples dispositivos está estrictamente prohibido." & vbNewLine & vbNewLine &
    "4. *Responsabilidad Limitada:*" & vbNewLine &
    "   - Nexo Software no se hace responsable por daños directos, indirectos, incidentales o consecuentes que puedan surgir del uso del software, incluyendo pérdida de datos o daños a equipos." & vbNewLine & vbNewLine &
    "5. *Enlace al Código de Licencia:*" & vbNewLine &
    "   - El software está vinculado al código de licencia proporcionado al comprador. La licencia solo es válida para el equipo en el que se realiza la instalación inicial." & vbNewLine &
    "   - El codigo de activación solo será proporcionado por el correo electrónico registrado una vez que el comprador realizó la totalidad del pago de la licencia correspondiente." & vbNewLine &
    "    a. Codigo de solicitud de licencia (Es un código que el software una vez instalado mostrará en pantalla) dicho código se deberá registrar directamente en nuestra pagina web." & vbNewLine &
    "    b. Como respuesta recibirá el codigo de activación por medio del correo electrónico registrado (el código de activación es la licencia de uso del software)." & vbNewLine &
    "    c. El código de activación se debe ingresar al sistema para activar su completo funcinamiento. (Para más información visite: www.nexo-software.example)." & vbNewLine & vbNewLine &
    "6. *Actualizaciones y Mantenimiento:*" & vbNewLine &
    "   - Nexo Software puede ofrecer actualizaciones y soporte (opcionales y con costo adicional), la continuidad de estos servicios es limitada." & vbNewLine &
    "   - El Software es actualizado constantemente (las actualizaciones son opciones y con costo), el tiempo de vida de la licencia es de por vida, pero tiene la limitante del tiempo de vida de las tecnologías utilizadas." & vbNewLine & vbNewLine &
    "7. *Cambio de Equipo:*" & vbNewLine &
    "   - En caso de cambio de equipo, el comprador deberá adquirir una nueva licencia del software." & vbNewLine & vbNewLine &
    "8. *Modificaciones y Distribución:*" & vbNewLine &
    "   - Cualquier modificación, ingeniería inversa, reproducción o distribución no autorizada del software está estrictamente prohibida." & vbNewLine & vbNewLine &
    "9. *Ley Aplicable:*" & vbNewLine &
    "   - Estos términos están sujetos a las leyes del estado de Nuevo León, México." & vbNewLine & vbNewLine &
    "Al adquirir y utilizar el software, el comprador acepta todos los términos y condiciones establecidos anteriormente." & vbNewLine & vbNewLine &
    "En cualquier caso, si el software está en uso se da por entendido que el usuario o comprador de la licencia aceptó estos términos y condiciones." & vbNewLine & vbNewLine & vbNewLine &
    "Para más información viste: www.nexo-software.example" & vbNewLine & vbNewLine
        TextBox1.Text = texto1
        ' Refresh repaints the box right away with the new text before the selection is reset
        ' below.
        TextBox1.Refresh()
        ' A start and length of zero clear any selection and put the caret at the very beginning,
        ' so the terms open at the top with nothing highlighted.
        TextBox1.SelectionStart = 0
        TextBox1.SelectionLength = 0
        ' Focus can only take effect on a visible control, and during Load the form is not shown
        ' yet, so Form2_Activated repeats this call.
        Me.Button1.Focus()
    End Sub

    ''' <summary>
    ''' Accept path: the download button on Form1 is enabled and acepto is set before this form
    ''' closes, so both are already in place when control returns to Form1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.ButtonDESCARGAR.Enabled = True
        Form1.acepto = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Decline path: only acepto is reset, and ButtonDESCARGAR is left as it was, so a button
    ''' enabled by an earlier acceptance stays enabled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.acepto = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains activation, such as when the user switches back
    ''' from another window, so Button1 takes focus again rather than the text box.
    ''' </summary>
    Private Sub Form2_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Button1.Focus()
    End Sub
End Class
