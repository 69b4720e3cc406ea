' Runs the admin form's USB backup panel and several settings controls. The backup button is
' enabled only while the free megabytes on the target are at least the megabytes needed. The
' backup copies four database files and one other file from fixed local paths into a dated folder
' on the chosen drive, moving the progress bar through fixed steps. The combo and checkbox
' handlers write each choice into My.Settings and save at once, but only when the act01 or
' ya_entro flags allow it. Two structures give the layout of Windows device-broadcast messages for
' interop.
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports MonthCalendar

Imports System.Runtime.InteropServices 'para hid

Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the margin whenever the free-MB label changes. Val reads the leading number, so
    ''' "2000 MB" gives 2000 and non-numeric text gives 0. With 2000 free and 350 needed, LabelRESTA
    ''' shows 1650 and the button is enabled; with 300 free it shows -50 and the button is disabled.
    ''' Both branches reset the bar to 0% so an earlier 100% does not remain.
    ''' </summary>
    Private Sub LabelMB_libres_TextChanged(sender As System.Object, e As System.EventArgs) Handles LabelMB_libres.TextChanged
        LabelRESTA.Text = Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text)
        If Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text) >= 0 Then
            ProgressBar1.Value = 0 : ProgressBar1.Refresh()
            LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
            ButtonRaUSB.Enabled = True
        Else
            ProgressBar1.Value = 0 : ProgressBar1.Refresh()
            LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
            ButtonRaUSB.Enabled = False
        End If
    End Sub

    Private Sub LabelMB_necesarios_Click(sender As System.Object, e As System.EventArgs) Handles LabelMB_necesarios.Click

    End Sub

    ''' <summary>
    ''' Same calculation as the free-MB handler, so a change to either label keeps the margin and
    ''' the button state consistent.
    ''' </summary>
    Private Sub LabelMB_necesarios_TextChanged(sender As System.Object, e As System.EventArgs) Handles LabelMB_necesarios.TextChanged
        LabelRESTA.Text = Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text)
        If Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text) >= 0 Then
            ProgressBar1.Value = 0 : ProgressBar1.Refresh()
            LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
            ButtonRaUSB.Enabled = True
        Else
            ProgressBar1.Value = 0 : ProgressBar1.Refresh()
            LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
            ButtonRaUSB.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the result one character at a time using 1-based Mid. A character is kept when InStr
    ''' finds it in the allowed set; otherwise sustituirPor is appended in its place. Empty input
    ''' returns "". For example, "Centro/Norte.1" with "" gives "CentroNorte1", and with "_" it
    ''' gives "Centro_Norte_1".
    ''' </summary>
    Public Function limpiarCadenaNombreFichero(cadenaTexto As String, sustituirPor As String) As String

        Dim i As Integer
        Dim caracter As String
        Dim limpiarCadenaNombreFichero1 As String = ""
        Dim longitudCadenaTexto As String
        longitudCadenaTexto = Len(cadenaTexto)

        'si la cadena tiene contenido
        If longitudCadenaTexto > 0 Then
            Dim caracteresPermitidos As String
            ' The set holds only space, digits, ASCII letters, ñ/Ñ, hyphen and underscore. Dots,
            ' slashes, colons and accented vowels are all replaced, so the result cannot add path
            ' separators to a folder name.
            caracteresPermitidos = " 0123456789abcdefghijklmnñopqrstuvwxyzABCDEFGHIJKLMNÑOPQRSTUVWXYZ-_"

            'recorremos cada caracter de la cadena de texto para saber si es un caracter permitido
            For i = 1 To longitudCadenaTexto Step 1

                'obtenemos el caracter por la posicion "i"
                caracter = Mid(cadenaTexto, i, 1)

                'si el caracter extraido esta dentro de los caracteres permitidos
                If (InStr(caracteresPermitidos, caracter) <> 0) Then
                    'construimos la cadena
                    limpiarCadenaNombreFichero1 = limpiarCadenaNombreFichero1 & caracter
                Else
                    'en el caso de que no sea un caracter permitido 
                    'lo sustituimos por el caracter indicado en [sustituirPor]
                    'se puede poner "" vacio si se quiere eliminar
                    limpiarCadenaNombreFichero1 = limpiarCadenaNombreFichero1 & sustituirPor
                End If

            Next i

        End If

        ' Assigning to the function name sets the return value.
        limpiarCadenaNombreFichero = limpiarCadenaNombreFichero1
    End Function

    ''' <summary>
    ''' Creates one dated folder on the selected drive, then copies each file into it in a fixed
    ''' order. The progress value is a hard-coded milestone for each step and is not based on bytes
    ''' copied.
    ''' </summary>
    Private Sub ButtonRaUSB_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRaUSB.Click

        Dim SGP As String
        SGP = Module1.importa_descifrado(My.Settings.CENTRO_TEXTO)
        ' Passing "" drops disallowed characters, so the settings text can be used inside a
        ' directory name.
        SGP = limpiarCadenaNombreFichero(SGP, "")

        ' The button stays disabled after the run until something re-enables it, such as the MB
        ' label handlers.
        ButtonRaUSB.Enabled = False
        Dim today As Date
        today = Now
        Dim hora As String
        ' hora receives the day of the month, mes the month and ano the year. Single digits are
        ' padded, so day 5 becomes "05" and month 3 becomes "03". This keeps the year_month_day
        ' folder names sorting in date order.
        hora = today.Day
        Dim mes As String
        mes = today.Month
        Dim ano As String
        ano = today.Year
        If (Len(hora) = 1) Then
            hora = "0" & hora
        End If
        If (Len(mes) = 1) Then
            mes = "0" & mes
        End If
        ProgressBar1.Value = 5 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        ' The drive text is joined directly to the date with no separator added, so
        ' ComboBoxUNIDADES.Text must already end in a backslash, as in "E:\". CreateDirectory does
        ' not fail when the folder already exists, so a second run on the same day targets the
        ' same folder.
        My.Computer.FileSystem.CreateDirectory(ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP)
        ' The last-backup date is stored and saved before any copy runs, so it is recorded even if
        ' a later copy fails.
        My.Settings.ULRR = Now.ToShortDateString.ToString
        LabelUR.Text = My.Settings.ULRR
        My.Settings.Save()
        ProgressBar1.Value = 20 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        ' OnlyErrorDialogs shows the shell dialog only when an error occurs.
        ' UICancelOption.DoNothing means that cancelling that dialog returns without throwing, and
        ' the method then goes on to the next copy.
        My.Computer.FileSystem.CopyFile("C:\VELNOTOR\GYM\DATA\DBA.mdb", ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP + "\DBA.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        ProgressBar1.Value = 30 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        My.Computer.FileSystem.CopyFile("C:\VELNOTOR\GYM\DATA\DBVI.mdb", ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP + "\DBVI.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        ProgressBar1.Value = 40 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        My.Computer.FileSystem.CopyFile("C:\VELNOTOR\GYM\DATA\DBVE.mdb", ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP + "\DBVE.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        ProgressBar1.Value = 60 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        My.Computer.FileSystem.CopyFile("C:\VELNOTOR\GYM\DATA\DATA1.mdb", ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP + "\DATA1.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        ProgressBar1.Value = 80 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()
        ' This last file comes from the GYM folder itself, not from its DATA subfolder.
        My.Computer.FileSystem.CopyFile("C:\VELNOTOR\GYM\SGP.cod", ComboBoxUNIDADES.Text + ano + "_" + mes + "_" + hora + " Respaldo SGP " + SGP + "\SGP.cod", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        ProgressBar1.Value = 100 : ProgressBar1.Refresh()
        LabelPORC.Text = ProgressBar1.Value.ToString + "%" : LabelPORC.Refresh()

    End Sub


    Private Sub Combo_SELECCIONADO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Combo_SELECCIONADO.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Only the exact texts "ACTIVADO" and "DESACTIVADO" change nll1. Any other text leaves it as
    ''' it was, but the settings are still saved.
    ''' </summary>
    Private Sub ComboBox9NLL_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox9NLL.SelectedIndexChanged
        If ComboBox9NLL.Text = "ACTIVADO" Then
            My.Settings.nll1 = True
        End If
        If ComboBox9NLL.Text = "DESACTIVADO" Then
            My.Settings.nll1 = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub Check_SINO_01_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check_SINO_01.CheckedChanged

    End Sub

    ''' <summary>
    ''' Writes only while act01 is False, so filling or changing the combo while act01 is True does
    ''' not overwrite c2. The handlers for c1 and c3 through c8 follow the same rule.
    ''' </summary>
    Private Sub ComboBoxC2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC2.SelectedIndexChanged
        If act01 = False Then
            My.Settings.c2 = Me.ComboBoxC2.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC3.SelectedIndexChanged
        If act01 = False Then
            My.Settings.c3 = Me.ComboBoxC3.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC4.SelectedIndexChanged

        If act01 = False Then
            My.Settings.c4 = Me.ComboBoxC4.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC5.SelectedIndexChanged
        If act01 = False Then
            My.Settings.c5 = Me.ComboBoxC5.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC6_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC6.SelectedIndexChanged
        If act01 = False Then
            My.Settings.c6 = Me.ComboBoxC6.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC7_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC7.SelectedIndexChanged

        If act01 = False Then
            My.Settings.c7 = Me.ComboBoxC7.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ComboBoxC8_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxC8.SelectedIndexChanged

        If act01 = False Then
            My.Settings.c8 = Me.ComboBoxC8.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub Form_ADMIN_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub ComboC1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboC1.SelectedIndexChanged

        If act01 = False Then
            My.Settings.c1 = Me.ComboC1.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click

    End Sub

    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub Label95_Click(sender As System.Object, e As System.EventArgs) Handles Label95.Click

    End Sub

    Private Sub Label95_TextChanged(sender As System.Object, e As System.EventArgs) Handles Label95.TextChanged

    End Sub

    ''' <summary>
    ''' Nothing is saved until ya_entro is True. After that, each check change copies Checked into
    ''' descuento and saves.
    ''' </summary>
    Private Sub CheckBoxDESCUENTOS_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxDESCUENTOS.CheckedChanged
        If ya_entro = True Then
            If CheckBoxDESCUENTOS.Checked = True Then
                My.Settings.descuento = True
            Else
                My.Settings.descuento = False
            End If
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click

    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click

    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        ' ShowDialog is modal, so this handler returns only after Form_LOGO closes.
        Form_LOGO.ShowDialog()
    End Sub

    ''' <summary>
    ''' The field order and types must match the native device-interface broadcast layout for
    ''' marshalling to read the message correctly.
    ''' </summary>
    Public Structure DEV_BROADCAST_DEVICEINTERFACE
        Public dbcc_size As UInteger
        Public dbcc_devicetype As UInteger
        Public dbcc_reserved As UInteger
        Public dbcc_classguid As Guid
        ''' <summary>
        ''' ByValTStr with SizeConst 1 marshals the name as an inline buffer of one character.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=1)>
        Public dbcc_name As String
    End Structure

    ''' <summary>
    ''' This is the common header at the start of every device broadcast. dbch_devicetype can be
    ''' read here first to decide which fuller structure to marshal the message as.
    ''' </summary>
    Public Structure DEV_BROADCAST_HDR
        Public dbch_size As UInteger
        Public dbch_devicetype As UInteger
        Public dbch_reserved As UInteger
    End Structure
End Class
