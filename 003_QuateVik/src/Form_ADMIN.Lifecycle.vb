' Sets up and refreshes the admin window across its lifetime. Load copies saved settings into
' combo boxes and labels, adds up the space the backup files need, registers the window for
' device-change messages and lists the drives with their free space. Activated reloads the fields
' and current year and month when act01 is set, then reruns the sales search on every activation.
' WndProc rebuilds the drive list and space labels whenever a device-change message arrives.
' FormClosing releases the notification handle that Load stored in hDevNotify, so registration and
' release stay paired across the form's life.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox9NLL As System.Windows.Forms.ComboBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxC8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxC2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboC1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDESCUENTOS As System.Windows.Forms.CheckBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents LabelConf1 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs on every return to this window, including after a dialog closes. Only when act01 is
    ''' True does it reload the fields and reset the date controls, and it clears act01 so later
    ''' activations skip that block until it is set again. The Label106 reset, the Button10 click
    ''' and buscar_ventas run on every activation.
    ''' </summary>
    Private Sub Form_ADMIN_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Cursor = Cursors.Default
        ' Mono's Form.ActiveForm is not yet this form while Activated runs (after a dialog closes).
        Me.Text = "Administrador - " & Form_PRINCIPAL.Label12.Text
        If act01 = True Then
            actualiza_campos()
            act01 = False

            Dim mes_ac As Integer
            Dim aaño_ac As Integer

            aaño_ac = Now.Year
            mes_ac = Now.Month

            Label81.Text = aaño_ac
            Label82.Text = mes_ac
            ListBox3.SelectedIndex = 0
            ListBox1.SelectedIndex = 0

            ComboBox2.Text = Label81.Text
            ComboBox2.Refresh()
            ' Formats the date as a two-digit day, a two-digit month and a four-digit year,
            ' separated by slashes.
            TextBox3.Text = Now.Date.ToString("dd/MM/yyyy")
            ' Maps the month number to its Spanish name. For example, Now.Month = 3 gives "MARZO".
            ' Month is always 1 to 12, so exactly one branch matches.
            If mes_ac = 1 Then
                ComboBox12.Text = "ENERO"
            End If
            If mes_ac = 2 Then
                ComboBox12.Text = "FEBRERO"
            End If
            If mes_ac = 3 Then
                ComboBox12.Text = "MARZO"
            End If
            If mes_ac = 4 Then
                ComboBox12.Text = "ABRIL"
            End If
            If mes_ac = 5 Then
                ComboBox12.Text = "MAYO"
            End If
            If mes_ac = 6 Then
                ComboBox12.Text = "JUNIO"
            End If
            If mes_ac = 7 Then
                ComboBox12.Text = "JULIO"
            End If
            If mes_ac = 8 Then
                ComboBox12.Text = "AGOSTO"
            End If
            If mes_ac = 9 Then
                ComboBox12.Text = "SEPTIEMBRE"
            End If
            If mes_ac = 10 Then
                ComboBox12.Text = "OCTUBRE"
            End If
            If mes_ac = 11 Then
                ComboBox12.Text = "NOVIEMBRE"
            End If
            If mes_ac = 12 Then
                ComboBox12.Text = "DICIEMBRE"
            End If
        End If

        Label106.Text = "0"
        ' PerformClick runs Button10's Click handlers right away, so their work is done before
        ' buscar_ventas starts.
        Button10.PerformClick()
        buscar_ventas()
    End Sub

    Private Sub Form_ADMIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the handle from the RegisterDeviceNotification call in Load.
        UnregisterDeviceNotification(hDevNotify)
        Me.Cursor = Cursors.Default

    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' The base class handles the message first. The empty-list check below then runs on every
        ' window message, not only on device changes.
        MyBase.WndProc(m)


        If ComboBoxUNIDADES.Items.Count = 0 Then
            LabelST.Text = "No se encuentra unidad USB disponible."
            ButtonRaUSB.Enabled = False
        End If

        If m.Msg = WM_DEVICECHANGE Then
            ' On a device arrival the list is loaded and its first entry selected. The block after
            ' this If then reloads the list for every device-change message, including removals.
            If m.WParam = DBT_DEVICEARRIVAL Then
                Dim usbInfo As DEV_BROADCAST_HDR = Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_HDR))

                CargarUnidades()
                If ComboBoxUNIDADES.Items.Count > 0 Then
                    ComboBoxUNIDADES.SelectedIndex = 0
                    ComboBoxUNIDADES.Refresh()
                End If

            End If

            CargarUnidades()
            LabelESPACIO.Text = ""

            If ComboBoxUNIDADES.Items.Count > 0 Then
                ComboBoxUNIDADES.SelectedIndex = 0
                ComboBoxUNIDADES.Refresh()

                ' Finds the DriveInfo whose root text equals the selected entry. Only that drive
                ' sets the status and free-space labels.
                For Each file As System.IO.DriveInfo In My.Computer.FileSystem.Drives

                    If file.RootDirectory.ToString = ComboBoxUNIDADES.Text Then

                        If file.IsReady = True Then

                            LabelST.Text = "Unidad USB disponible."
                            LabelST.Refresh()
                            ' Dividing bytes by 1024 three times gives gigabytes. The "#####.##"
                            ' format keeps at most two decimals and drops a leading zero. For
                            ' example, 8,053,063,680 bytes gives 7.5 and shows "7.5 GB(s) libres",
                            ' while half a gigabyte shows ".5".
                            LabelESPACIO.Text = Format(file.TotalFreeSpace / 1024 / 1024 / 1024, "#####.##") & " GB(s) libres"
                            LabelESPACIO.Refresh()


                        Else
                            ' A drive that is not ready disables the backup button. The ready
                            ' branch above does not turn it back on.
                            ButtonRaUSB.Enabled = False

                            LabelST.Text = "No se encuentra unidad USB disponible."
                            LabelST.Refresh()
                            LabelESPACIO.Text = ""
                            LabelESPACIO.Refresh()
                        End If
                    End If

                Next

            Else

                ButtonRaUSB.Enabled = False
                LabelESPACIO.Text = ""
                LabelST.Text = "No se encuentra unidad USB disponible."
                LabelST.Refresh()
            End If
        End If


    End Sub
    Private Sub Form_ADMIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' actualiza_campos makes the articles grid's handle while its tab is hidden; the grid paints and turns its scroll
        ' bars on, but Mono places only scroll bars that show, so the grid places them once its tab shows.
        AddHandler DataGridView_PZ.VisibleChanged, Sub() DataGridView_PZ.PerformLayout()
        Dim mes_ac As Integer
        Dim aaño_ac As Integer
        ' ya_entro is False only while the discount checkbox is set from the saved setting, and
        ' True again right after.
        ya_entro = False
        If My.Settings.descuento = True Then
            CheckBoxDESCUENTOS.Checked = True
        Else
            CheckBoxDESCUENTOS.Checked = False
        End If
        ya_entro = True

        LabelUR.Text = My.Settings.ULRR
        NumericUpDown5.Value = 0


        TextBox3.Text = Now.Date.ToString("dd/MM/yyyy")
        TextBox3.Refresh()

        aaño_ac = Now.Year
        mes_ac = Now.Month

        Label81.Text = aaño_ac
        Label82.Text = mes_ac
        ListBox3.SelectedIndex = 0
        ListBox1.SelectedIndex = 0
        ComboBox2.Text = Label81.Text
        ComboBox2.Refresh()

        If My.Settings.nll1 = True Then
            ComboBox9NLL.Text = "ACTIVADO"
        End If
        If My.Settings.nll1 = False Then
            ComboBox9NLL.Text = "DESACTIVADO"
        End If


        ProgressBar1.Value = 0
        ProgressBar1.Refresh()

        LabelPORC.Text = ProgressBar1.Value.ToString + "%"
        LabelPORC.Refresh()
        espacio_necesario = 0
        ' Adds up archivo_mb for four database files and one code file to get the space a backup
        ' needs.
        espacio_necesario = archivo_mb("C:\VELNOTOR\GYM\DATA\DBA.mdb").ToString

        espacio_necesario = espacio_necesario + archivo_mb("C:\VELNOTOR\GYM\DATA\DBVI.mdb").ToString
        espacio_necesario = espacio_necesario + archivo_mb("C:\VELNOTOR\GYM\DATA\DBVE.mdb").ToString
        espacio_necesario = espacio_necesario + archivo_mb("C:\VELNOTOR\GYM\DATA\DATA1.mdb").ToString
        espacio_necesario = espacio_necesario + archivo_mb("C:\VELNOTOR\GYM\SGP.cod").ToString
        ' The shown requirement is the sum plus one. For example, files of 10 and 2.5 give 13.5.
        LabelMB_necesarios.Text = espacio_necesario + 1

        Dim NewUsb As New DEV_BROADCAST_DEVICEINTERFACE()


        ' dbcc_size must equal the marshalled size of the structure. The device type selects
        ' device-interface notifications.
        NewUsb.dbcc_size = Marshal.SizeOf(GetType(DEV_BROADCAST_DEVICEINTERFACE))
        NewUsb.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE

        NewUsb.dbcc_reserved = 0
        NewUsb.dbcc_name = Nothing
        ' Me.Handle creates the window handle if it does not exist yet. The returned handle is
        ' kept in hDevNotify so FormClosing can release it.
        hDevNotify = RegisterDeviceNotification(Me.Handle, NewUsb, DEVICE_NOTIFY_WINDOW_HANDLE)


        CargarUnidades()
        LabelESPACIO.Text = ""
        If ComboBoxUNIDADES.Items.Count > 0 Then
            ComboBoxUNIDADES.SelectedIndex = 0
            ComboBoxUNIDADES.Refresh()


            ' Uses the same drive lookup as WndProc, but a drive that is not ready leaves the
            ' button state to the space check below.
            For Each file As System.IO.DriveInfo In My.Computer.FileSystem.Drives

                If file.RootDirectory.ToString = ComboBoxUNIDADES.Text Then
                    If file.IsReady = True Then

                        LabelST.Text = "Unidad USB disponible."
                        LabelST.Refresh()
                        LabelESPACIO.Text = Format(file.TotalFreeSpace / 1024 / 1024 / 1024, "#####.##") & " GB(s) libres"
                        LabelESPACIO.Refresh()

                    Else

                        LabelST.Text = "No se encuentra unidad USB disponible."
                        LabelST.Refresh()
                        LabelESPACIO.Text = ""
                        LabelESPACIO.Refresh()
                    End If
                End If

            Next
        Else
            LabelESPACIO.Text = ""
            LabelST.Text = "No se encuentra unidad USB disponible."
            LabelST.Refresh()
        End If


        ' Val reads the leading number of each label and gives 0 for text without one. For
        ' example, 500 free and 13.5 needed shows 486.5.
        LabelRESTA.Text = Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text)


        ' Both branches reset the progress bar to 0 %. Only the backup button differs: it is
        ' enabled when free space covers the need, including an exact match, and disabled when the
        ' difference is negative.
        If Val(LabelMB_libres.Text) - Val(LabelMB_necesarios.Text) >= 0 Then
            ProgressBar1.Value = 0
            ProgressBar1.Refresh()

            LabelPORC.Text = ProgressBar1.Value.ToString + "%"
            LabelPORC.Refresh()

            ButtonRaUSB.Enabled = True
        Else
            ProgressBar1.Value = 0
            ProgressBar1.Refresh()

            LabelPORC.Text = ProgressBar1.Value.ToString + "%"
            LabelPORC.Refresh()

            ButtonRaUSB.Enabled = False
        End If

        ' Each pair of Ifs turns a saved Boolean into the text "ACTIVADO" or "DESACTIVADO" in its
        ' combo box.
        If My.Settings.TEMPX = True Then
            ComboBoxTEMP.Text = "ACTIVADO"
        End If
        If My.Settings.TEMPX = False Then
            ComboBoxTEMP.Text = "DESACTIVADO"
        End If

        If My.Settings.CALEND = True Then
            ComboBoxCAL_VISITA.Text = "ACTIVADO"
        End If
        If My.Settings.CALEND = False Then
            ComboBoxCAL_VISITA.Text = "DESACTIVADO"
        End If

        If My.Settings.activado_VISITAS_porvencer = True Then
            ComboBox_VISITAS_POR_VENCER.Text = "ACTIVADO"
        End If

        If My.Settings.activado_VISITAS_porvencer = False Then
            ComboBox_VISITAS_POR_VENCER.Text = "DESACTIVADO"
        End If

        If My.Settings.activado_VISITAS_vencidos = False Then
            ComboBox_VISITAS_VENCIDO.Text = "DESACTIVADO"
        End If
        If My.Settings.activado_VISITAS_vencidos = True Then
            ComboBox_VISITAS_VENCIDO.Text = "ACTIVADO"
        End If

        If My.Settings.reloj_activado = False Then
            ComboBox_RELOJ.Text = "DESACTIVADO"
        End If
        If My.Settings.reloj_activado = True Then
            ComboBox_RELOJ.Text = "ACTIVADO"
        End If

        ' The clock colour is copied only when the saved value is one of ROJO, VERDE or AZUL. Any
        ' other value leaves the combo text as it was.
        If My.Settings.reloj_color = "ROJO" Then
            ComboBox_RELOJ_C.Text = "ROJO"
        End If

        If My.Settings.reloj_color = "VERDE" Then
            ComboBox_RELOJ_C.Text = "VERDE"
        End If

        If My.Settings.reloj_color = "AZUL" Then
            ComboBox_RELOJ_C.Text = "AZUL"
        End If

        If My.Settings.boxeo1 = True Then
            ComboBoxBOX.Text = "ACTIVADO"
        End If
        If My.Settings.boxeo1 = False Then
            ComboBoxBOX.Text = "DESACTIVADO"
        End If


        ' Clears both checkboxes and the error1 flag, and resets the ticket labels to their
        ' no-selection text before the fields load.
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        error1 = False

        Label_TICKET_SEL.Text = "Ninguno"
        Label_RESPONSABLE.Text = "N/A"
        Label_TOTAL_TICKET_CEL.Text = "$ 0"
        Label68.Text = ""
        ' Shows the same Image object that Form_PRINCIPAL's PictureBox5 holds, not a copy.
        PictureBox1.Image = Form_PRINCIPAL.PictureBox5.Image
        ' If this assignment throws, only a message is shown, and loading still goes on to
        ' actualiza_campos.
        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error LOAD.", MsgBoxStyle.Critical)
        End Try
        ' Runs after the connection string is assigned, so the field refresh sees the database
        ' settings even when the user has not acted yet.
        actualiza_campos()
    End Sub
End Class
