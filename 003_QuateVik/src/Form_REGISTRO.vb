' Runs a visit check-in window. On load it sets up its timers, picks a monitor from a grid cell on
' Form_PRINCIPAL, copies images from that form and sets the connection string for the Access
' database. Each time the window is activated it resets focus and recolors the clock text boxes
' from settings. The closing handler stops timers, clears labels and hides the form. Helpers play
' sound files through winmm, fill ListBox1 with a receipt, and build reminder or overdue images
' that are emailed when settings allow.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Security.Cryptography
Partial Public Class Form_REGISTRO
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Timer_ACTIVADO As System.Windows.Forms.Timer
    Friend WithEvents PictureBox_ENCABEZADO As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_RELOJ As System.Windows.Forms.Timer
    Friend WithEvents Timer_SEGUNDOS As System.Windows.Forms.Timer
    Friend WithEvents TextBox_RELOJm As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RELOJs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RELOJs2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_POINTS As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RELOJm2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RELOJ As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RELOJ2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LabelMIN1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxT_SEG1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLOGO2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MonthCalendarNEW As Pabo.Calendar.MonthCalendar
    Friend WithEvents DataGridViewVISITAS As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTIPO As System.Windows.Forms.Label

    ''' <summary>
    ''' One connection shared by the form. Its connection string is assigned only in Load, so any
    ''' code that uses it must run after Load.
    ''' </summary>
    Dim conexion As New OleDbConnection
    Public hora$
    Public hora11$
    Dim correo1X As String
    Dim num_usuario1 As String
    Dim buscar77 As String
    Dim adaptador As OleDbDataAdapter
    Dim tabla As DataTable
    Dim fecha_vence, fecha_vence_OK As Date
    Dim fecha_vencimiento_ok, fecha_vencimiento_ok_VENCIDO As String
    Dim bmapX As Bitmap
    ''' <summary>
    ''' Declared with upper bound 23, so it holds 24 elements, indexed 0 to 23.
    ''' </summary>
    Dim rounds1(23) As String
    Dim renglon_actual, roundactual, segundos1, minutoA, segundoA As Integer
    Dim pausar As Boolean

    ''' <summary>
    ''' Binds the ANSI sndPlaySoundA entry point. The uFlags value combines SND_ASYNC (1) and
    ''' SND_NODEFAULT (2), so 3 plays without blocking and 2 blocks until the sound ends; neither
    ''' plays a fallback sound.
    ''' </summary>
    Private Declare Function sndplaysound Lib "winmm.dll" Alias "sndPlaySoundA" _
                    (ByVal lpszSoundName _
                    As String, ByVal uFlags As Integer) As Integer

    ''' <summary>
    ''' Values 1 to 4 each pick one sound file; any other value plays nothing. Dir returns an empty
    ''' string for a missing file, so a missing sound is skipped silently. Flag 3 returns at once
    ''' while the sound plays.
    ''' </summary>
    Private Sub playsoundBOXING(ByVal sonido As Integer)

        If sonido = 1 And Dir("C:\VELNOTOR\GYM\b1.dll") <> "" Then
            Dim ssd As String = "C:\VELNOTOR\GYM\b1.dll"
            sndplaysound(ssd, 3)
        End If

        If sonido = 2 And Dir("C:\VELNOTOR\GYM\f1.dll") <> "" Then
            Dim ssd As String = "C:\VELNOTOR\GYM\f1.dll"
            sndplaysound(ssd, 3)
        End If

        If sonido = 3 And Dir("C:\VELNOTOR\GYM\s1.dll") <> "" Then
            Dim ssd As String = "C:\VELNOTOR\GYM\s1.dll"
            sndplaysound(ssd, 3)
        End If
        If sonido = 4 And Dir("C:\VELNOTOR\GYM\T1.dll") <> "" Then
            Dim ssd As String = "C:\VELNOTOR\GYM\T1.dll"
            sndplaysound(ssd, 3)
        End If
    End Sub

    ''' <summary>
    ''' Plays only when the setting equals "ACTIVADO" exactly. Flag 2 is synchronous, so the UI
    ''' thread waits until the sound finishes.
    ''' </summary>
    Private Sub playsoundVENCIDO()
        If My.Settings.AUDIO_VENCIDO = "ACTIVADO" Then
            If Dir("C:\VELNOTOR\GYM\e1.dll") <> "" Then
                Dim ssd As String = "C:\VELNOTOR\GYM\e1.dll"
                sndplaysound(ssd, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so focus and clock colors are reapplied each
    ''' time the form comes to the front.
    ''' </summary>
    Private Sub Form_REGISTRO_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Refresh()

        Cursor = Cursors.Default
        TextBox1.Focus()

        ' While this marker file exists, the form closes immediately on every activation.
        If File.Exists("C:\VELNOTOR\GYM\DATA\id.sen") Then
            Close()
        End If

        ' Only "ROJO", "VERDE" and "AZUL" are recognized; any other value leaves the clock colors
        ' as they were.
        If (My.Settings.reloj_color = "ROJO") Then
            TextBox_RELOJ.ForeColor = Color.Red
            TextBox_RELOJ2.ForeColor = Color.Red
            TextBox_RELOJm.ForeColor = Color.Red
            TextBox_RELOJm2.ForeColor = Color.Red
            TextBox_RELOJs.ForeColor = Color.Red
            TextBox_RELOJs2.ForeColor = Color.Red
            TextBox_POINTS.ForeColor = Color.Red
        End If
        If (My.Settings.reloj_color = "VERDE") Then
            TextBox_RELOJ.ForeColor = Color.Lime
            TextBox_RELOJ2.ForeColor = Color.Lime
            TextBox_RELOJm.ForeColor = Color.Lime
            TextBox_RELOJm2.ForeColor = Color.Lime
            TextBox_RELOJs.ForeColor = Color.Lime
            TextBox_RELOJs2.ForeColor = Color.Lime
            TextBox_POINTS.ForeColor = Color.Lime
        End If
        If (My.Settings.reloj_color = "AZUL") Then
            TextBox_RELOJ.ForeColor = Color.Blue
            TextBox_RELOJ2.ForeColor = Color.Blue
            TextBox_RELOJm.ForeColor = Color.Blue
            TextBox_RELOJm2.ForeColor = Color.Blue
            TextBox_RELOJs.ForeColor = Color.Blue
            TextBox_RELOJs2.ForeColor = Color.Blue
            TextBox_POINTS.ForeColor = Color.Blue
        End If

    End Sub

#Disable Warning IDE0051 ' Quitar miembros privados no utilizados
    Private Sub Form_REGISTRO_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
#Enable Warning IDE0051 ' Quitar miembros privados no utilizados

        Timer1.Enabled = False
        Timer_RELOJ.Stop()
        Timer_RELOJ.Enabled = False
        Label18.Text = ""
        Label18.Visible = False
        Timer1.Enabled = False
        Timer_ACTIVADO.Enabled = False
        Timer_SEGUNDOS.Stop()
        ' Stop followed by Enabled = True restarts Timer_SEGUNDOS, so when activado1 is True the
        ' seconds timer keeps ticking after the form is gone.
        If activado1 Then
            Timer_SEGUNDOS.Enabled = True
        Else
            Timer_SEGUNDOS.Enabled = False

        End If

        TextBox_RELOJ.Visible = False
        TextBox_RELOJ2.Visible = False
        TextBox_RELOJm.Visible = False
        TextBox_RELOJs.Visible = False
        TextBox_RELOJm2.Visible = False
        TextBox_RELOJs2.Visible = False
        TextBox_POINTS.Visible = False

        Timer_RELOJ.Stop()

        ' Clears a text box that belongs to the main form, not this one, so closing here also
        ' resets that field.
        Form_PRINCIPAL.TextBox4.Text = ""
        TextBox1.Text = ""
        Label4.Text = ""
        Label5.Text = ""

        Label16.Visible = False
        Label15.Visible = False
        Label15.Text = ""
        Label10.Visible = False

        Label14.Text = ""

        ' Hide is called, but e.Cancel is not set, so the normal close still continues after this
        ' line.
        Hide()
    End Sub
#Disable Warning IDE0051 ' Quitar miembros privados no utilizados
    Private Sub Form_REGISTRO_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
#Enable Warning IDE0051 ' Quitar miembros privados no utilizados
        Refresh()
        MonthCalendarNEW.Visible = False
        MonthCalendarNEW.ActiveMonth.Year = Now.Year
        MonthCalendarNEW.ActiveMonth.Month = Now.Month

        ' Button2 is visible only when the boxeo1 setting is True.
        If My.Settings.boxeo1 = True Then
            Button2.Visible = True
        Else
            Button2.Visible = False
        End If



        Timer_RELOJ.Stop()


        PictureBox_ENCABEZADO.Image = Form_PRINCIPAL.PictureBox6.Image
        ' Restarts the image counter for each load of the form.
        CONTEOx1 = 0
        ' 15000 ms is 15 seconds. The interval is set here, but Timer1 is not enabled here.
        Timer1.Interval = 15000


        ' 550 ms interval, and the timer starts right away.
        Timer_ACTIVADO.Interval = 550
        Timer_ACTIVADO.Enabled = True

        ' 30000 ms, so the clock timer ticks twice a minute.
        Timer_RELOJ.Interval = 30000
        Timer_RELOJ.Enabled = True
        Timer_RELOJ.Start()


        ' 200 ms gives five ticks per second.
        Timer_SEGUNDOS.Interval = 200
        Timer_SEGUNDOS.Enabled = True
        Timer_SEGUNDOS.Start()

        ' Cell "T1" in row 9 of the main grid picks the monitor: "0" or "1". Any other value
        ' leaves the monitor as it is.
        If Form_PRINCIPAL.DataGridView2("T1", 9).Value.ToString = "0" Then cambiarmonitor(0)
        If Form_PRINCIPAL.DataGridView2("T1", 9).Value.ToString = "1" Then cambiarmonitor(1)

        Refresh()
        PictureBox2.Image = Form_PRINCIPAL.PictureBox5.Image

        Refresh()
        Try

            ' Assigning ConnectionString only parses its keywords and does not open the database,
            ' so this Catch covers a malformed string only.
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try
        Refresh()

    End Sub
    ''' <summary>
    ''' Writes 22 receipt lines into ListBox1 item slots 0 to 21 by index, so the list must already
    ''' hold at least 22 items. Each centrar call leaves its result in cadena_final, which must be
    ''' read before the next centrar call replaces it.
    ''' </summary>
    Private Sub TICKET_mil(ByVal valorxx As Integer)

        centrar("  ", "I"c, 30)
        ListBox1.Items(0) = cadena_final
        centrar("  ", "I"c, 30)
        ListBox1.Items(1) = cadena_final
        centrar("  ", "I"c, 30)
        ListBox1.Items(2) = cadena_final
        centrar("----------------------------------------------", "C"c, 30)
        ListBox1.Items(3) = cadena_final

        centrar(Form_PRINCIPAL.Label12.Text, "C"c, 30)
        ListBox1.Items(4) = cadena_final

        centrar("----------------------------------------------", "C"c, 30)
        ListBox1.Items(5) = cadena_final

        ' valorxx is the ticket number printed on the receipt.
        centrar("Ticket: " & valorxx & " ", "D"c, 30)
        ListBox1.Items(6) = cadena_final

        centrar("RECIBO DE PAGO", "C"c, 30)
        ListBox1.Items(7) = cadena_final
        ListBox1.Items(8) = "  "

        Dim fecha As Date = Now.Date
        Dim hora As Integer = Now.Hour
        Dim minuto As Integer = Now.Minute


        ' Me is needed because the local hora hides the field. The parts are not zero-padded, so
        ' 9:05 is stored as "9:5".
        Me.hora = hora & ":" & minuto
        ' TimeOfDay is a Date, so it is converted to a string when assigned to the string field.
        hora11 = TimeOfDay
        ' Now is turned into text using the current culture before it is centered, so the date
        ' format follows the machine's regional settings.
        centrar((Now), "C"c, 30)
        ListBox1.Items(9) = cadena_final
        ListBox1.Items(10) = "  "

        centrar("  Cliente: VISITA", "I"c, 30)
        ListBox1.Items(11) = cadena_final

        centrar("N.Cliente: 1000", "I"c, 30)
        ListBox1.Items(12) = cadena_final
        ListBox1.Items(13) = "  "
        centrar("Aplica solo HOY", "C"c, 30)
        ListBox1.Items(14) = cadena_final
        ListBox1.Items(15) = "  "

        ' The amount shown is read from column 6, row 1 of the main form's DataGridView2.
        centrar("Su pago: $" & Form_PRINCIPAL.DataGridView2(6, 1).Value.ToString, "C"c, 30)
        ListBox1.Items(16) = cadena_final
        centrar("  ", "I"c, 30) : ListBox1.Items(17) = cadena_final
        centrar("----------------------------------------------", "C"c, 30)
        ListBox1.Items(18) = cadena_final
        centrar("Gracias por su Preferencia", "C"c, 30)
        ListBox1.Items(19) = cadena_final
        centrar("----------------------------------------------", "C"c, 30)
        ListBox1.Items(20) = cadena_final
        centrar("Copia Cliente", "C"c, 30)
        ListBox1.Items(21) = cadena_final

    End Sub

    ''' <summary>
    ''' The old image is deleted first, so the later existence check only passes if
    ''' crear_imagen_POR_VENCER has just written a new file. If no new file is written, no email is
    ''' sent.
    ''' </summary>
    Private Sub generar_datos_correo_POR_VENCER_AUTO()

        If Dir("C:\VELNOTOR\gym\tic\POR_VENCER.png") <> "" Then
            Kill("C:\VELNOTOR\gym\tic\POR_VENCER.png")
        End If
        crear_imagen_POR_VENCER()
        ' The counter goes up whether or not the image was actually created.
        CONTEOx1 = CONTEOx1 + 1


        If Dir("C:\VELNOTOR\gym\tic\POR_VENCER.png") <> "" Then


            If My.Settings.activado_VISITAS_porvencer = True And Len(correo1X) > 7 Then
                enviar_correo("Recordatorio de Pago: " & num_usuario1, "", correo1X, "", "", "", "", "", "", "C:\VELNOTOR\gym\tic\POR_VENCER.png")
            End If


        End If
    End Sub
    ''' <summary>
    ''' Same steps as the reminder routine, but it uses the overdue image, the
    ''' activado_VISITAS_vencidos setting and enviar_correo_VENCIDO.
    ''' </summary>
    Private Sub generar_datos_correo_POR_VENCIDOS_AUTO()

        If Dir("C:\VELNOTOR\gym\tic\VENCIDO.png") <> "" Then
            Kill("C:\VELNOTOR\gym\tic\VENCIDO.png")
        End If
        crear_imagen_VENCIDO()
        CONTEOx1 = CONTEOx1 + 1


        If Dir("C:\VELNOTOR\gym\tic\VENCIDO.png") <> "" Then


            If My.Settings.activado_VISITAS_vencidos = True And Len(correo1X) > 7 Then

                enviar_correo_VENCIDO("Pago VENCIDO: " & num_usuario1, "", correo1X, "", "", "", "", "", "", "C:\VELNOTOR\gym\tic\VENCIDO.png")
            End If


        End If
    End Sub
    ''' <summary>
    ''' Counts how many images the two email routines have generated. It is reset to 0 in Load.
    ''' </summary>
    Dim CONTEOx1 As Integer
    ''' <summary>
    ''' Read by FormClosing to decide whether Timer_SEGUNDOS stays running after the form closes.
    ''' </summary>
    Dim activado1 As Boolean
End Class
