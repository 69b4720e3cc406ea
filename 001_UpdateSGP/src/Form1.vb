''' <summary>
''' Installs a desktop program into a fixed folder tree on drive C, using byte arrays embedded as
''' resources. On load it checks for existing database and logo files to decide which option boxes
''' to show, opens Form2 modally, and starts a one-shot timer that closes the form unless the public
''' acepto flag has been set by then. Button1 creates the folders, writes libraries, executables, a
''' font, an image and data files, launches the ADB13 and VCRx86 installers hidden, registers the
''' font and can add a desktop shortcut, moving ProgressBar1 and LabelPOR forward after each stage.
''' The se_puede_cerrar flag links Button1_Click to FormClosing so the window cannot close during an
''' install.
''' </summary>
Public Class Form1
    Const version1 = "v2.9.9"
    Public Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" (ByVal lpFileName As String) As Long
    Public Declare Function RemoveFontResource Lib "gdi32" Alias "RemoveFontResourceA" (ByVal lpFileName As String) As Long

    ''' <summary>
    ''' Counts steps that succeeded: each folder that exists after Crear_carpeta and each font that
    ''' AddFontResource reports as added.
    ''' </summary>
    Dim movimientos As Integer = 0
    ''' <summary>
    ''' Read by Timer1_Tick after Form2 closes; nothing in this class sets it to True, so it has to
    ''' be set from outside or the form closes itself.
    ''' </summary>
    Public acepto As Boolean = False
    ''' <summary>
    ''' Set in Form1_Load if any of the four database files already exists; Button1_Click then keeps
    ''' existing databases unless the reinstall box is checked.
    ''' </summary>
    Dim existe_DB As Boolean = False
    ''' <summary>
    ''' While False, Form1_FormClosing cancels every close request; Button1_Click clears it at the
    ''' start and restores it in its Finally block.
    ''' </summary>
    Public se_puede_cerrar As Boolean = True

    ''' <summary>
    ''' Registers a font file with GDI for the current session only, and only if the file exists; a
    ''' missing file is skipped without error.
    ''' </summary>
    Private Sub Instalar_fuente(fuenteX As String)

        If Existe_archivo(fuenteX) Then
            Dim respuesta As Long
            respuesta = AddFontResource(fuenteX)
            ' AddFontResource returns how many fonts were added, with 0 meaning failure. The mask
            ' keeps the low 32 bits, so a result of 1 counts as one step and 0 counts as nothing.
            If (respuesta And &HFFFFFFFFL) = 1 Then
                movimientos += 1
            End If

        End If
    End Sub


    ''' <summary>
    ''' Uses the late-bound WScript.Shell COM object to write a .lnk file in the desktop folder that
    ''' Form1_Load stored in LabelDESK.Text. The target is the executable that Button1_Click writes
    ''' earlier.
    ''' </summary>
    Private Sub Instalar_acceso_directo()

        Dim WshShell As Object = CreateObject("WScript.Shell")
        Dim MyShortcut As Object = WshShell.CreateShortcut(LabelDESK.Text & "\SELDARA Profesional.lnk")
        MyShortcut.Targetpath = "C:\VELNOTOR\GYM\SELDARA Profesional 299.exe"
        MyShortcut.Save()

    End Sub
    Private Sub Crear_carpeta(carpeta1 As String)
        ' This creates the folder only when missing. Parents must be created first, as
        ' Button1_Click does by going from C:\VELNOTOR downward.
        If Existe_carpeta(carpeta1) = False Then
            MkDir(carpeta1)
        End If

        ' The count goes up whenever the folder exists after the call, including when it was
        ' already there. Running the install twice adds 6 both times.
        If Existe_carpeta(carpeta1) Then
            movimientos += 1
        End If

    End Sub
    ''' <summary>
    ''' File.Exists returns False, rather than throwing, for an empty path, an invalid path or a
    ''' file the process cannot access.
    ''' </summary>
    Public Function Existe_archivo(nombre_de_archivoX As String) As Boolean
        If System.IO.File.Exists(nombre_de_archivoX) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same pattern as Existe_archivo, using Directory.Exists.
    ''' </summary>
    Public Function Existe_carpeta(nombre_de_carpetaX As String) As Boolean
        If System.IO.Directory.Exists(nombre_de_carpetaX) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Option boxes are shown or hidden from what is on disk before the user chooses anything, so
    ''' the choices match the current install state.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The logo-replace option appears if even one of the three cx files exists; on a fresh
        ' machine the files are written anyway and the option is not needed.
        If Existe_archivo("C:\VELNOTOR\GYM\DATA\cx90.mdb") Or Existe_archivo("C:\VELNOTOR\GYM\DATA\cx98.mdb") Or _
            Existe_archivo("C:\VELNOTOR\GYM\DATA\cx99.mdb") Then
            CheckBoxLOGOS.Visible = True
        Else
            CheckBoxLOGOS.Visible = False
        End If

        ' Stored in a label so Instalar_acceso_directo can read the desktop path later.
        LabelDESK.Text = My.Computer.FileSystem.SpecialDirectories.Desktop

        If Existe_archivo("C:\VELNOTOR\GYM\DATA\DATA1.mdb") Then
            existe_DB = True
        End If

        If Existe_archivo("C:\VELNOTOR\GYM\DATA\DBA.mdb") Then
            existe_DB = True
        End If

        If Existe_archivo("C:\VELNOTOR\GYM\DATA\DBVE.mdb") Then
            existe_DB = True
        End If

        If Existe_archivo("C:\VELNOTOR\GYM\DATA\DBVI.mdb") Then
            existe_DB = True
        End If

        ' Reinstalling databases is offered only when at least one database file exists. With none
        ' present, Button1_Click writes all four with no prompt.
        If existe_DB Then
            CheckBoxREINSTALAR.Visible = True
        Else
            CheckBoxREINSTALAR.Visible = False
        End If

        ' Paints the form before the modal Form2 blocks this thread; execution continues only
        ' after Form2 is closed.
        Me.Refresh()
        Button1.Enabled = False
        Form2.ShowDialog()

        ' The timer starts after Form2 returns, so acepto is checked 1.5 seconds after that dialog
        ' closes, not after the form loads.
        Timer1.Interval = 1500
        Timer1.Start()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Set before the Try so that a failure anywhere in the install still reaches the Finally
        ' that allows closing again.
        se_puede_cerrar = False
        ' There is no Catch: an exception from a write or a Shell call leaves the progress bar at
        ' its last value and passes up after Finally runs.
        Try
            CheckBoxACCESO.Enabled = False
            CheckBoxLOGOS.Enabled = False
            CheckBoxREINSTALAR.Enabled = False
            CheckBoxACCESO.Enabled = False
            Button1.Enabled = False
            Button1.Refresh()
            Crear_carpeta("C:\VELNOTOR")

            ProgressBar1.Value = 1
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Crear_carpeta("C:\VELNOTOR\GYM")
            Crear_carpeta("C:\VELNOTOR\GYM\DATA")
            Crear_carpeta("C:\VELNOTOR\GYM\TIC")
            Crear_carpeta("C:\VELNOTOR\GYM\IMG")
            Crear_carpeta("C:\VELNOTOR\GYM\BAK")

            ProgressBar1.Value = 8
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            ' Every resource is loaded fully into memory here. Later writes use WriteAllBytes,
            ' which replaces any existing file of the same name.
            Dim file() As Byte = My.Resources.fileDS
            Dim DS_DIGIT() As Byte = My.Resources.DS_DIGIT
            Dim DS_DIGII22() As Byte = My.Resources.DS_DIGII22
            Dim DSDIGIB22() As Byte = My.Resources.DSDIGIB22

            ProgressBar1.Value = 15
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Dim Aforge_Video_DirectShow() As Byte = My.Resources.Aforge_Video_DirectShow
            Dim Aforge_Video() As Byte = My.Resources.Aforge_Video
            Dim BouncyCastle_Crypto() As Byte = My.Resources.BouncyCastle_Crypto
            Dim itextsharp() As Byte = My.Resources.itextsharp
            Dim itextsharp_pdfa() As Byte = My.Resources.itextsharp_pdfa
            Dim itextsharp_xtra() As Byte = My.Resources.itextsharp_xtra
            Dim MonthCalendar() As Byte = My.Resources.MonthCalendar
            Dim DATA1() As Byte = My.Resources.DATA1
            Dim DBA() As Byte = My.Resources.DBA
            Dim DBVE() As Byte = My.Resources.DBVE
            Dim DBVI() As Byte = My.Resources.DBVI

            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "Aforge.Video.DirectShow.dll", Aforge_Video_DirectShow)
            ' Clearing each array after it is written drops this method's reference so the memory
            ' can be reclaimed while the remaining stages run.
            Aforge_Video_DirectShow = Nothing
            ProgressBar1.Value = 20
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "Aforge.Video.dll", Aforge_Video)
            Aforge_Video = Nothing

            ProgressBar1.Value = 25
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "BouncyCastle.Crypto.dll", BouncyCastle_Crypto)
            BouncyCastle_Crypto = Nothing
            ProgressBar1.Value = 30
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "itextsharp.dll", itextsharp)
            itextsharp = Nothing
            ProgressBar1.Value = 35
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "itextsharp.pdfa.dll", itextsharp_pdfa)
            itextsharp_pdfa = Nothing
            ProgressBar1.Value = 40
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "itextsharp.xtra.dll", itextsharp_xtra)
            itextsharp_xtra = Nothing
            ProgressBar1.Value = 45
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "MonthCalendar.dll", MonthCalendar)
            MonthCalendar = Nothing
            ProgressBar1.Value = 50
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()


            Dim Examinar1() As Byte = My.Resources.B1
            Dim Examinar2() As Byte = My.Resources.e1
            Dim Examinar3() As Byte = My.Resources.F1
            Dim Examinar4() As Byte = My.Resources.S1

            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "b1.dll", Examinar1)
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "e1.dll", Examinar2)
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "f1.dll", Examinar3)
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "s1.dll", Examinar4)

            ProgressBar1.Value = 55
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Examinar1 = Nothing
            Examinar2 = Nothing
            Examinar3 = Nothing
            Examinar4 = Nothing

            Dim Version299() As Byte = My.Resources.version299
            Dim SELDARA_Profesional299() As Byte = My.Resources.QuateVik299

            ' Both executables are written unconditionally, so any earlier copies in the GYM
            ' folder are overwritten.
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "version299.exe", Version299)
            System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\" & "SELDARA Profesional 299.exe", SELDARA_Profesional299)

            ProgressBar1.Value = 60
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Version299 = Nothing
            SELDARA_Profesional299 = Nothing

            ' Version299 is reused here to hold the ADB13 installer bytes, and SELDARA_Profesional299
            ' is reused below for VCRx86.
            Version299 = My.Resources.ADB13
            ' The two installers go in the root folder, not GYM, and are started from there by the
            ' Shell calls below.
            System.IO.File.WriteAllBytes("C:\VELNOTOR\ADB13.exe", Version299)
            Version299 = Nothing
            ProgressBar1.Value = 65
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            SELDARA_Profesional299 = My.Resources.VCRx86
            System.IO.File.WriteAllBytes("C:\VELNOTOR\VCRx86.exe", SELDARA_Profesional299)
            SELDARA_Profesional299 = Nothing

            ProgressBar1.Value = 70
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Label4.Text = "Instalando ADB13..."
            Label4.Visible = True
            Label4.Refresh()

            ' Dir returns an empty string when the file is missing. Shell starts the process and
            ' returns without waiting, so the bar moves on while ADB13 may still be running.
            If Dir("C:\VELNOTOR\ADB13.exe") <> "" Then
                Shell("C:\VELNOTOR\ADB13.exe /quiet /norestart", AppWinStyle.Hide)
            Else
                MsgBox("Archivo no existe: ADB13.exe", , "Error")
            End If
            ProgressBar1.Value = 80
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Label4.Text = "Instalando VCRx86..."
            Label4.Refresh()

            Dim directorio1 As String
            directorio1 = "C:\VELNOTOR\GYM\"
            ' The font file is written only if it is not already present; an existing copy is left
            ' as is and still registered below.
            If Dir(directorio1 & "DS-DIGIT.TTF") = "" Then

                System.IO.File.WriteAllBytes(directorio1 & "DS-DIGIT.TTF", DS_DIGIT)
                DS_DIGIT = Nothing
            End If

            ProgressBar1.Value = 90
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Label4.Text = ""
            Label4.Refresh()

            ' Also started without waiting, so VCRx86 can run at the same time as ADB13.
            If Dir("C:\VELNOTOR\VCRx86.exe") <> "" Then
                Shell("C:\VELNOTOR\VCRx86.exe /install /quiet /norestart", AppWinStyle.Hide)
            Else
                MsgBox("Archivo no existe: VCRx86.exe", , "Error")
            End If

            ' Runs after the font file has been written, since Instalar_fuente skips files that do
            ' not exist.
            Instalar_fuente("C:\VELNOTOR\GYM\DS-DIGIT.TTF")
            ProgressBar1.Value = 92
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            Dim FSSAP() As Byte = My.Resources.bb1000
            System.IO.File.WriteAllBytes("c:\velnotor\gym\" & "IMG\1000.bmp", FSSAP)

            ' Example: if DBA.mdb existed at load and the reinstall box is unchecked, none of the
            ' four databases are touched. With the box checked, all four are overwritten. With
            ' none present at load, all four are written.
            If existe_DB Then
                If CheckBoxREINSTALAR.Checked Then
                    System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DATA1.mdb", DATA1)
                    DATA1 = Nothing
                    System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBA.mdb", DBA)
                    DBA = Nothing
                    System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBVE.mdb", DBVE)
                    DBVE = Nothing
                    System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBVI.mdb", DBVI)
                    DBVI = Nothing
                End If
            Else
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DATA1.mdb", DATA1)
                DATA1 = Nothing
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBA.mdb", DBA)
                DBA = Nothing
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBVE.mdb", DBVE)
                DBVE = Nothing
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\DBVI.mdb", DBVI)
                DBVI = Nothing
            End If

            ProgressBar1.Value = 95
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()
            ' cx98 and cx90 are both loaded from the same resource.
            Dim cx99() As Byte = My.Resources.logoSAYprueba22
            Dim cx98() As Byte = My.Resources.miletorGYMPRObw22
            Dim cx90() As Byte = My.Resources.miletorGYMPRObw22

            'Si no existen los archivos, los crea
            If Existe_archivo("C:\VELNOTOR\GYM\DATA\cx99.mdb") = False Then
                ' Example: if cx99.mdb is missing, it is written here and cx99 is cleared. If the
                ' logo box is checked, the If below loads the resource again so the file is
                ' written a second time with the same bytes.
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx99.mdb", cx99)
                cx99 = Nothing
            End If
            If Existe_archivo("C:\VELNOTOR\GYM\DATA\cx98.mdb") = False Then
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx98.mdb", cx98)
                cx98 = Nothing
            End If
            If Existe_archivo("C:\VELNOTOR\GYM\DATA\cx90.mdb") = False Then
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx90.mdb", cx90)
                cx90 = Nothing
            End If

            'Solo si está activo, los reemplaza
            If CheckBoxLOGOS.Checked Then
                ' The logo box is shown only when a cx file existed at load, so this overwrite
                ' happens only on machines that already had logo files.
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx99.mdb", If(cx99, My.Resources.logoSAYprueba22))
                cx99 = Nothing
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx98.mdb", If(cx98, My.Resources.miletorGYMPRObw22))
                cx98 = Nothing
                System.IO.File.WriteAllBytes("C:\VELNOTOR\GYM\DATA\cx90.mdb", If(cx90, My.Resources.miletorGYMPRObw22))
                cx90 = Nothing
            End If

            ProgressBar1.Value = 100
            ProgressBar1.Refresh()
            LabelPOR.Text = ProgressBar1.Value.ToString & "%"
            LabelPOR.Refresh()

            ' Runs last, after the target executable exists.
            If CheckBoxACCESO.Checked Then
                Instalar_acceso_directo()
            End If
            Label4.Text = ""
            Label4.Refresh()

            ' The controls stay disabled after success, so one run of the form allows only one
            ' install.
            Button1.Enabled = False
            Button1.Refresh()
            CheckBoxACCESO.Enabled = False
            CheckBoxLOGOS.Enabled = False
            CheckBoxREINSTALAR.Enabled = False
            CheckBoxACCESO.Enabled = False
            Button1.Text = "La instalación ha finalizado"
            Button1.Refresh()
            PictureBox2.Visible = True
            PictureBox2.Refresh()
            ButtonCERRAR.Visible = True
            ButtonCERRAR.Refresh()

            Button2.Visible = True
            Button2.Refresh()

        Finally
            ' The install has ended, so closing is allowed again.
            se_puede_cerrar = True
        End Try
    End Sub

    ''' <summary>
    ''' The timer is stopped after its first tick, so this check runs only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If acepto = False Then
            ' Closing is allowed here because se_puede_cerrar is True whenever no install is
            ' running.
            Me.Close()
        End If
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Covers every close path, including the title-bar button and the Me.Close calls in this
    ''' class.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If se_puede_cerrar = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Label2 is visible only while the pointer is over the reinstall box.
    ''' </summary>
    Private Sub CheckBoxREINSTALAR_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxREINSTALAR.MouseHover
        Label2.Visible = True
        Label2.Refresh()
    End Sub

    Private Sub CheckBoxREINSTALAR_MouseLeave(sender As Object, e As EventArgs) Handles CheckBoxREINSTALAR.MouseLeave
        Label2.Visible = False
        Label2.Refresh()
    End Sub

    Private Sub ButtonCERRAR_Click(sender As Object, e As EventArgs) Handles ButtonCERRAR.Click
        Me.Close()
    End Sub

    Private Sub ButtonDESCARGAR_Click(sender As Object, e As EventArgs) Handles ButtonDESCARGAR.Click
        ' Turned off so the modal descargarDP dialog is not covered by this form.
        Me.TopMost = False
        descargarDP.ShowDialog()
        ' Disabled after the dialog returns, so it can be opened only once per run.
        ButtonDESCARGAR.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub
End Class
