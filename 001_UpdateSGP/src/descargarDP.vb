Imports System.IO
Imports System.Net
Imports System.IO.Compression

Public Class descargarDP
    ''' <summary>
    ''' Creates the folder only when it is missing, so the load handler can call it on every start
    ''' without failing on folders that already exist.
    ''' </summary>
    Private Sub Crear_carpeta(ByVal carpeta1 As String)
        If Existe_carpeta(carpeta1) = False Then
            MkDir(carpeta1)
        End If
    End Sub
    ''' <summary>
    ''' Wraps Directory.Exists, which returns False rather than throwing for a missing folder and
    ''' also for an empty or invalid path.
    ''' </summary>
    Function Existe_carpeta(ByVal nombre_de_carpetaX As String) As Boolean
        If System.IO.Directory.Exists(nombre_de_carpetaX) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds the fixed folder tree on each load, listing parents before their subfolders; the
    ''' download and extraction below write into the DRIVERDP folder created here.
    ''' </summary>
    Private Sub descargarDP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Crear_carpeta("C:\ZENTRIX")
        Crear_carpeta("C:\ZENTRIX\DRIVERDP")
        Crear_carpeta("C:\ZENTRIX\GYM")
        Crear_carpeta("C:\ZENTRIX\GYM\DATA")
        Crear_carpeta("C:\ZENTRIX\GYM\TIC")
        Crear_carpeta("C:\ZENTRIX\GYM\IMG")
        Crear_carpeta("C:\ZENTRIX\GYM\BAK")
    End Sub

    ''' <summary>
    ''' Holds the current download client. Each click of Button3 replaces it, and the old one is
    ''' disposed first so only one live client raises progress events to this form.
    ''' </summary>
    Private WithEvents client As WebClient

    ''' <summary>
    ''' Starts the driver download. It disables the button against double clicks, removes any
    ''' earlier copy of the zip, and then begins an asynchronous download whose progress and
    ''' completion arrive through the two handlers below.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Button3.Enabled = False
        Button3.Refresh()
        Dim url As String = "https://www.zentrix.example/download/DRIVERDP4500.zip"
        Dim filePath As String = "C:\ZENTRIX\DRIVERDP\DRIVERDP4500.zip"
        ' Any zip left from an earlier run is removed before the new one is fetched to the same
        ' path.
        If IO.File.Exists(filePath) Then
            Kill(filePath)
        End If
        If client IsNot Nothing Then
            client.Dispose()
        End If
        client = New WebClient()
        ' The handlers are attached to the freshly created client, so each is registered once per
        ' download.
        AddHandler client.DownloadProgressChanged, AddressOf DownloadProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf DownloadFileCompleted
        Try
            Dim uri As New Uri(url)
            ' The directory check sits inside the Try, so a missing folder ends in the
            ' DirectoryNotFoundException branch and shows a path message in the label instead of
            ' starting the download.
            If Not IO.Directory.Exists("C:\ZENTRIX\DRIVERDP") Then
                Throw New DirectoryNotFoundException("El directorio de destino no existe.")
            End If
            ' DownloadFileAsync returns at once; the work finishes later in DownloadFileCompleted.
            client.DownloadFileAsync(uri, filePath)
            LabelPROGRESO.Text = "0%"
        Catch ex As UriFormatException
            LabelPROGRESO.Text = If(ex.Message, "")
        Catch ex As DirectoryNotFoundException
            LabelPROGRESO.Text = "Error en la ruta de destino: " & ex.Message
        Catch ex As Exception
            LabelPROGRESO.Text = "Ocurrió un error: " & ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' ProgressPercentage runs from 0 to 100, and the bar is set to it directly. For example, 512
    ''' KB received of 2048 KB shows 25%.
    ''' </summary>
    Private Sub DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ProgressBarDOWNLOAD.Value = e.ProgressPercentage
        LabelPROGRESO.Text = e.ProgressPercentage & "%"
    End Sub

    ''' <summary>
    ''' Runs when the download ends, whether it succeeded, failed or was cancelled. On success it
    ''' unpacks the archive and enables Button1 for the first installer; on error it re-enables
    ''' Button3 so the user can retry.
    ''' </summary>
    Private Sub DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            LabelPROGRESO.Text = "100%"
            Button3.Enabled = False
            ProgressBarDOWNLOAD.Value = 100
            LabelDESCARGA.Visible = True
            LabelDESCARGA.Refresh()
            PictureBoxDESCARGA.Visible = True
            PictureBoxDESCARGA.Refresh()
            Dim zipPath As String = "C:\ZENTRIX\DRIVERDP\DRIVERDP4500.zip"
            Dim extractPath As String = "C:\ZENTRIX\DRIVERDP"
            Try
                ' The installers are read from the "DRIVER DP" subfolder. An earlier copy is
                ' deleted first because ExtractToDirectory throws an IOException when a file it
                ' would write already exists.
                If IO.Directory.Exists(IO.Path.Combine(extractPath, "DRIVER DP")) Then
                    IO.Directory.Delete(IO.Path.Combine(extractPath, "DRIVER DP"), True)
                End If
                If Not IO.Directory.Exists(extractPath) Then
                    IO.Directory.CreateDirectory(extractPath)
                End If
                ZipFile.ExtractToDirectory(zipPath, extractPath)
                LabelDESCOMPRIMIDO.Visible = True
                LabelDESCOMPRIMIDO.Refresh()
                PictureBoxDESCOMPRIMIDO.Visible = True
                PictureBoxDESCOMPRIMIDO.Refresh()
                Button1.Enabled = True
                Button1.Refresh()
            Catch ex As Exception
                LabelDESCOMPRIMIDO.Visible = False
                LabelDESCOMPRIMIDO.Refresh()
                PictureBoxDESCOMPRIMIDO.Visible = False
                PictureBoxDESCOMPRIMIDO.Refresh()
                Button1.Enabled = False
                Button1.Refresh()
                Button3.Enabled = True
                MsgBox("Ocurrió un error: " & ex.Message)
            End Try
        Else
            LabelDESCARGA.Visible = False
            LabelDESCARGA.Refresh()
            PictureBoxDESCARGA.Visible = False
            PictureBoxDESCARGA.Refresh()
            LabelPROGRESO.Text = "Error: " & e.Error.Message
            Button3.Enabled = True
        End If
        ' Resets the bar in every case, so after a successful unpack the bar shows empty while the
        ' label keeps "100%".
        ProgressBarDOWNLOAD.Value = 0
    End Sub
    ''' <summary>
    ''' Returns the first process matching the name, or Nothing when none is running.
    ''' GetProcessesByName expects the name without the ".exe" extension.
    ''' </summary>
    Private Function FindSecondaryProcess(ByVal processName As String) As Process
        Dim processes As Process() = Process.GetProcessesByName(processName)
        If processes.Length > 0 Then
            Return processes(0)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Writes each redirected output line with an OUTPUT prefix. A Nothing or empty line, such as
    ''' the one sent when the stream closes, is skipped.
    ''' </summary>
    Private Sub OutputHandler(sender As Object, e As DataReceivedEventArgs)
        If Not String.IsNullOrEmpty(e.Data) Then
            Console.WriteLine("OUTPUT: " & e.Data)
        End If
    End Sub

    ''' <summary>
    ''' Does the same as OutputHandler for the error stream, with an ERROR prefix.
    ''' </summary>
    Private Sub ErrorHandler(sender As Object, e As DataReceivedEventArgs)
        If Not String.IsNullOrEmpty(e.Data) Then
            Console.WriteLine("ERROR: " & e.Data)
        End If
    End Sub

    ''' <summary>
    ''' Runs the first installer (01.SDK) and blocks the UI thread until it exits. Exit code 0 marks
    ''' it done and unlocks Button2; any other code, or a failure to start, re-enables Button1 for
    ''' another try.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        MsgBox("En la siguiente instalación todo dar siguiente (next) hasta finalizar.")
        MsgBox("En caso de que pida reiniciar (restart) la computadora ponga NO.")
        Try
            Using process As New Process()
                process.StartInfo.FileName = "C:\ZENTRIX\DRIVERDP\DRIVER DP\01.SDK\setup.exe"
                ' CreateNoWindow only takes effect when UseShellExecute is False.
                process.StartInfo.UseShellExecute = False
                process.StartInfo.CreateNoWindow = True
                process.Start()
                process.WaitForExit()

                If process.ExitCode = 0 Then
                    LabelDRIVER1.Visible = True
                    LabelDRIVER1.Refresh()
                    PictureBoxDRIVER1.Visible = True
                    PictureBoxDRIVER1.Refresh()
                    Button2.Enabled = True
                    Button2.Refresh()
                Else
                    Button1.Enabled = True
                    MsgBox("La instalación falló Error: " & CStr(process.ExitCode))
                End If
            End Using
        Catch ex As Exception
            Button1.Enabled = True
            MsgBox("Ocurrió un error: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Waits on the process with the given id and disposes it afterwards. GetProcessById throws
    ''' ArgumentException when no process has that id, and the Finally still runs with p left as
    ''' Nothing.
    ''' </summary>
    Private Sub WaitForProcessToEnd(ByVal processId As Integer)
        Dim p As Process = Nothing
        Try
            p = Process.GetProcessById(processId)
            p.WaitForExit()
        Finally
            If Not p Is Nothing Then
                p.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Second step of the same chain. It runs the 02.RTE installer, and on exit code 0 enables
    ''' Button1 on Form1 and closes this form; otherwise Button2 is re-enabled for a retry.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        MsgBox("En la siguiente instalación todo dar siguiente (next) hasta finalizar.")
        MsgBox("En caso de que pida reiniciar (restart) la computadora ponga NO.")
        Try
            Using process As New Process()
                process.StartInfo.FileName = "C:\ZENTRIX\DRIVERDP\DRIVER DP\02.RTE\setup.exe"
                process.StartInfo.UseShellExecute = False
                process.StartInfo.CreateNoWindow = True
                process.Start()
                process.WaitForExit()

                If process.ExitCode = 0 Then
                    LabelDRIVER2.Visible = True
                    LabelDRIVER2.Refresh()
                    PictureBoxDRIVER2.Visible = True
                    PictureBoxDRIVER2.Refresh()
                    ' Form1 is reached through its Visual Basic default instance.
                    Form1.Button1.Enabled = True
                    Close()
                Else
                    Button2.Enabled = True
                    MsgBox("La instalación falló Error: " & CStr(process.ExitCode))
                End If
            End Using
        Catch ex As Exception
            Button2.Enabled = True
            MsgBox("Ocurrió un error: " & ex.Message)
        End Try
    End Sub
End Class
