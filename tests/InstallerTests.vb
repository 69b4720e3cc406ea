Imports System.IO
Imports Xunit

Public Class InstallerTests
    ' Aceptar enables the driver step and the installer stays; Cancelar closes it 1.5 s later.
    <Fact>
    Public Sub LicenceAcceptedEnablesDriverStepDeclinedCloses()
        NewWorkFolder()
        OnUi(Sub()
                 Gym.OnTick = Sub() Open(Of UpdateSGP.Form2)()?.Button1.PerformClick()
                 Dim f1 = UpdateSGP.My.MyProject.Forms.Form1
                 f1.Show()
                 Gym.OnTick = Nothing ' else a click posted meanwhile may accept the second dialog
                 Wait(2500)
                 Assert.True(f1.acepto)
                 Assert.True(f1.ButtonDESCARGAR.Enabled)
                 Assert.True(f1.Visible)
                 f1.Close()
                 Gym.OnTick = Sub() Open(Of UpdateSGP.Form2)()?.Button2.PerformClick()
                 Dim again = UpdateSGP.My.MyProject.Forms.Form1
                 again.Show()
                 Assert.False(again.acepto)
                 Wait(2500)
                 Assert.True(again.IsDisposed)
             End Sub)
    End Sub

    ' The installer as it starts, with the licence accepted.
    Private Function Installer() As UpdateSGP.Form1
        Gym.OnTick = Sub() Open(Of UpdateSGP.Form2)()?.Button1.PerformClick()
        Dim f1 = UpdateSGP.My.MyProject.Forms.Form1
        f1.Show()
        Gym.OnTick = Nothing
        Return f1
    End Function

    ' The user clicks whichever driver step (download, driver 1, driver 2) is enabled.
    Private Sub NextDriverStep()
        Dim d = Open(Of UpdateSGP.descargarDP)()
        Dim b = {d?.Button3, d?.Button1, d?.Button2}.FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.Enabled)
        b?.PerformClick()
    End Sub

    ' The driver step downloads the zip from the stand-in server, unpacks it, runs both setups, enables Install.
    <Fact>
    Public Sub DriverStepDownloadsUnpacksRunsSetupsAndEnablesInstall()
        NewWorkFolder()
        OnUi(Sub()
                 Dim f1 = Installer()
                 Gym.OnTick = AddressOf NextDriverStep
                 f1.ButtonDESCARGAR.PerformClick()
                 Assert.Equal("100%", UpdateSGP.My.MyProject.Forms.descargarDP.LabelPROGRESO.Text)
                 Assert.True(File.Exists(Path.Combine("C:\ZENTRIX\DRIVERDP", "DRIVER DP", "02.RTE", "setup.exe")))
                 Assert.Equal(4, Boxes.Count)
                 Assert.True(f1.Button1.Enabled)
                 Assert.False(f1.ButtonDESCARGAR.Enabled)
             End Sub)
    End Sub

    ' A failed download (the server unreachable through a proxy on a closed port) shows the error and
    ' lets the user download again; a later run of the installer unpacks over the first.
    <Fact>
    Public Sub FailedDownloadShowsErrorAndRetryWorks()
        NewWorkFolder()
        Dim proxy = Net.WebRequest.DefaultWebProxy
        OnUi(Sub()
                 Dim f1 = Installer()
                 Dim d = UpdateSGP.My.MyProject.Forms.descargarDP
                 Dim shown As String = Nothing
                 Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
                 Gym.OnTick = Sub()
                                  If d.LabelPROGRESO.Text.StartsWith("Error") And d.Button3.Enabled Then shown = d.LabelPROGRESO.Text : Net.WebRequest.DefaultWebProxy = proxy
                                  NextDriverStep()
                              End Sub
                 f1.ButtonDESCARGAR.PerformClick()
                 Assert.StartsWith("Error: ", shown)
                 Assert.True(f1.Button1.Enabled)
                 f1.Close()
                 d.Dispose()
                 Dim again = Installer()
                 Gym.OnTick = AddressOf NextDriverStep
                 again.ButtonDESCARGAR.PerformClick()
                 Assert.Equal(8, Boxes.Count)
                 Assert.True(again.Button1.Enabled)
             End Sub)
        Net.WebRequest.DefaultWebProxy = proxy
    End Sub

    ' Install where nothing was installed writes the folders, payloads, databases (real SQLite files),
    ' logos, 1000.bmp and the shortcut, starts the installers, refuses to close meanwhile, ends with Cerrar.
    <Fact>
    Public Sub InstallWritesEveryPayloadAndFinishes()
        NewWorkFolder()
        For Each name In {"DATA1", "DBA", "DBVE", "DBVI", "cx99", "cx98", "cx90"}
            File.Delete("C:\VELNOTOR\GYM\DATA\" & name & ".mdb")
        Next
        OnUi(Sub()
                 Dim f1 = Installer()
                 Assert.False(f1.CheckBoxREINSTALAR.Visible Or f1.CheckBoxLOGOS.Visible)
                 f1.LabelDESK.Text = "Desktop"
                 AddHandler f1.LabelPOR.TextChanged, Sub() If f1.LabelPOR.Text = "50%" Then f1.Close()
                 f1.Button1.Enabled = True ' as the driver step leaves it
                 f1.Button1.PerformClick()
                 Assert.False(f1.IsDisposed)
                 Assert.Empty(Boxes)
                 Assert.Equal("La instalación ha finalizado", f1.Button1.Text)
                 For Each name In {"ADB13.exe", "VCRx86.exe", "GYM\Aforge.Video.DirectShow.dll", "GYM\Aforge.Video.dll", "GYM\BouncyCastle.Crypto.dll",
                                   "GYM\itextsharp.dll", "GYM\itextsharp.pdfa.dll", "GYM\itextsharp.xtra.dll", "GYM\MonthCalendar.dll", "GYM\b1.dll", "GYM\e1.dll",
                                   "GYM\f1.dll", "GYM\s1.dll", "GYM\version299.exe", "GYM\SELDARA Profesional 299.exe", "GYM\DS-DIGIT.TTF", "GYM\DATA\cx98.mdb", "GYM\DATA\cx90.mdb"}
                     Assert.True(File.Exists("C:\VELNOTOR\" & name), name)
                 Next
                 Assert.True(Directory.Exists("C:\VELNOTOR\GYM\TIC") And Directory.Exists("C:\VELNOTOR\GYM\BAK"))
                 Assert.Equal(UpdateSGP.My.Resources.bb1000, File.ReadAllBytes("c:\velnotor\gym\IMG\1000.bmp"))
                 Assert.Equal(UpdateSGP.My.Resources.logoSAYprueba22, File.ReadAllBytes("C:\VELNOTOR\GYM\DATA\cx99.mdb"))
                 Assert.Equal("ADMIN", Query("DBA", "select USUARIO_DB from USUARIOS where ID = 1").Rows(0)(0))
                 Assert.Equal(0L, Query("DBVE", "select count(*) from VENTAS").Rows(0)(0))
                 Assert.Contains("Exec=""C:\VELNOTOR\GYM\SELDARA Profesional 299.exe""", File.ReadAllText("Desktop\SELDARA Profesional.lnk"))
                 f1.ButtonCERRAR.PerformClick()
                 Assert.True(f1.IsDisposed)
             End Sub)
    End Sub

    ' Reinstall: with databases and logos there, both boxes show and Reinstalar shows its
    ' hint on hover; unticked, an install keeps the user's databases and logos; ticked, it overwrites them.
    <Fact>
    Public Sub ReinstallKeepsDataUnlessTickedLogosReplacedWhenTicked()
        NewWorkFolder()
        For Each name In {"DBA", "DBVI", "cx99", "cx98", "cx90"}
            File.WriteAllText("C:\VELNOTOR\GYM\DATA\" & name & ".mdb", "mine")
        Next
        OnUi(Sub()
                 For Each tick In {False, True}
                     Dim f1 = Installer()
                     Assert.True(f1.CheckBoxREINSTALAR.Visible And f1.CheckBoxLOGOS.Visible)
                     Raise(f1.CheckBoxREINSTALAR, "OnMouseHover")
                     Assert.True(f1.Label2.Visible)
                     Raise(f1.CheckBoxREINSTALAR, "OnMouseLeave")
                     Assert.False(f1.Label2.Visible)
                     f1.CheckBoxACCESO.Checked = False
                     f1.CheckBoxREINSTALAR.Checked = tick
                     f1.CheckBoxLOGOS.Checked = tick
                     If tick Then File.Delete("C:\VELNOTOR\GYM\DATA\cx98.mdb") ' one logo missing: all three are still written
                     f1.Button1.Enabled = True
                     f1.Button1.PerformClick()
                     Dim mine = Text.Encoding.ASCII.GetBytes("mine")
                     Assert.Equal(If(tick, UpdateSGP.My.Resources.DBVI, mine), File.ReadAllBytes("C:\VELNOTOR\GYM\DATA\DBVI.mdb"))
                     Assert.Equal(If(tick, UpdateSGP.My.Resources.miletorGYMPRObw22, mine), File.ReadAllBytes("C:\VELNOTOR\GYM\DATA\cx90.mdb"))
                     f1.ButtonCERRAR.PerformClick()
                 Next
             End Sub)
    End Sub

    ' Raises a control's protected event method, as the mouse would.
    Friend Shared Sub Raise(c As Control, method As String)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Class

Public Class ActivationHelperTests
    ' "msg 1346" rewrites VERSION.cod with its two lines and exits without a window.
    <Fact>
    Public Sub VersionArgumentRewritesVersionFile()
        NewWorkFolder()
        File.WriteAllText("C:\VELNOTOR\GYM\VERSION.cod", "old" & vbCrLf & "old" & vbCrLf & "old")
        Dim p = RunProgram("msg.exe", "1346")
        Assert.True(p.HasExited)
        Assert.Equal(0, p.ExitCode)
        Assert.Equal({"Versión: 2.9.9", "Versión Completa"}, File.ReadAllLines("C:\VELNOTOR\GYM\VERSION.cod"))
    End Sub

    ' Any other argument, or none, exits without a window.
    <Fact>
    Public Sub OtherArgumentExits()
        NewWorkFolder()
        For Each arg In {"9999", ""}
            Dim p = RunProgram("msg.exe", arg, 20000)
            Assert.True(p.HasExited, arg)
            Assert.Equal(0, p.ExitCode)
        Next
    End Sub

    ' The "not activated" window as "msg 2356" opens it, with q8 as the saved attempt count.
    Private Function ShowMsg(q8 As String) As msg.Form1
        msg.My.MySettings.Default.q8 = q8
        Dim f = msg.My.MyProject.Forms.Form1
        f.cadena = "2356"
        f.Show()
        Return f
    End Function

    ' The request code and attempts left; copy, paste and register write SGP.cod, delete CSA.cod,
    ' count the attempt and close.
    <Fact>
    Public Sub RegisterPastedCodeWritesSgpCountsAttemptAndCloses()
        NewWorkFolder()
        File.WriteAllText("C:\VELNOTOR\GYM\CSA.cod", "REQ-0001")
        Dim code = "ACT" & New String("7"c, 82)
        OnUi(Sub()
                 Dim f = ShowMsg("6230")
                 Assert.Equal("REQ-0001", f.TextBoxSN_SOL.Text)
                 Assert.Equal("5 intentos restantes.", f.LabelINTENTOS.Text)
                 f.Button3.PerformClick()
                 Assert.Equal("REQ-0001", Clipboard.GetText())
                 Clipboard.SetText(code.Insert(40, " "))
                 f.Button4.PerformClick()
                 Assert.Equal(code, f.TextBox2.Text)
                 f.Button2.PerformClick()
                 Assert.True(f.IsDisposed)
                 Assert.Equal({"Código almacenado correctamente."}, Boxes)
                 Assert.Equal("6231", msg.My.MySettings.Default.q8)
             End Sub)
        Assert.Equal({"Código de Activación:", code}, File.ReadAllLines("C:\VELNOTOR\GYM\SGP.cod"))
        Assert.False(File.Exists("C:\VELNOTOR\GYM\CSA.cod"))
    End Sub

    ' A pasted code of 80 or 100 characters or equal to the request code, and a typed code of
    ' 50 characters, are refused; nothing is written or counted.
    <Fact>
    Public Sub CodeLengthChecks()
        NewWorkFolder()
        Dim request = New String("R"c, 85)
        File.WriteAllText("C:\VELNOTOR\GYM\CSA.cod", request)
        OnUi(Sub()
                 Dim f = ShowMsg("6225")
                 For Each pasted In {New String("x"c, 80), New String("x"c, 100), request}
                     Clipboard.SetText(pasted)
                     f.Button4.PerformClick()
                 Next
                 Assert.Equal("", f.TextBox2.Text)
                 f.TextBox2.Text = New String("x"c, 50)
                 f.Button2.PerformClick()
                 Assert.Equal(Enumerable.Repeat("Código no válido.", 4), Boxes)
                 Assert.False(f.IsDisposed)
                 Assert.Equal("6225", msg.My.MySettings.Default.q8)
             End Sub)
        Assert.False(File.Exists("C:\VELNOTOR\GYM\SGP.cod"))
    End Sub

    ' Attempt cap: one attempt left keeps the controls; at 6235 they are blocked. Without CSA.cod
    ' the not-found text is set.
    <Fact>
    Public Sub AttemptCapBlocksCodeControls()
        NewWorkFolder()
        OnUi(Sub()
                 For Each q8 In {"6234", "6235"}
                     Dim f = ShowMsg(q8)
                     Dim blocked = q8 = "6235"
                     Assert.Equal("Error: Archivo no encontrado, intente nuevamente.", f.Label1.Text)
                     Assert.Equal(If(blocked, "Bloqueado.", "1 intentos restantes."), f.LabelINTENTOS.Text)
                     Assert.Equal(Not blocked, f.Button4.Enabled Or f.Button2.Enabled Or f.TextBox2.Enabled)
                     f.Button1.PerformClick()
                 Next
             End Sub)
    End Sub

    ' Closing saves the settings, as the program does on exit; the next start still has 10 attempts left.
    <Fact>
    Public Sub AttemptsLeftHoldAcrossStarts()
        NewWorkFolder()
        OnUi(Sub()
                 For Each start In {1, 2}
                     Dim f = msg.My.MyProject.Forms.Form1
                     f.cadena = "2356"
                     f.Show()
                     Assert.Equal("10 intentos restantes.", f.LabelINTENTOS.Text)
                     f.Button1.PerformClick()
                     msg.My.MySettings.Default.Save()
                     msg.My.MySettings.Default.Reload()
                 Next
             End Sub)
    End Sub

    ' Every link hands its address to the browser (the stand-in records it in browser.log).
    <Fact>
    Public Sub LinksOpenInBrowser()
        NewWorkFolder()
        File.WriteAllText("C:\VELNOTOR\GYM\CSA.cod", "REQ 0001")
        OnUi(Sub()
                 Dim f = ShowMsg("6225")
                 For Each c As Control In {f.PictureBox1, f.PictureBox2, f.PictureBox5, f.Button5, f.ButtonPAGAR, f.Label13}
                     InstallerTests.Raise(c, "OnClick")
                 Next
                 For i = 1 To 100
                     If File.Exists("browser.log") AndAlso File.ReadAllLines("browser.log").Length = 6 Then Exit For
                     Wait(100)
                 Next
             End Sub)
        Assert.Equal({"https://wa.me/15550100100", "https://www.facebook.com/softwarevendor.page", "https://www.renvovel.example",
                      "https://www.renvovel.example/download.html", "https://www.renvovel.example/registro299.html?texto_web=REQ%200001",
                      "mailto:contacto@renvovel.example"}, File.ReadAllLines("browser.log").OrderBy(Function(l) l, StringComparer.Ordinal))
    End Sub

    ' The form starts minimized and Load shows it. Each contact icon and its name stay in front of the
    ' highlight box that the mouse over the icon shows, so a click reaches the icon; the code boxes stay in
    ' front of their bars. Asks the X server which window is on top at each control's centre.
    <Fact>
    Public Sub ContactIconsStayInFrontOfTheirHighlight()
        NewWorkFolder()
        OnUi(Sub()
                 Dim f = ShowMsg("6225")
                 For Each icon In {({f.PictureBox1, f.Label6, f.PictureBox3}), ({f.PictureBox2, f.Label7, f.PictureBox4}), ({f.PictureBox5, f.Label8, f.PictureBox6})}
                     InstallerTests.Raise(icon(0), "OnMouseEnter")
                     Wait(300)
                     Assert.True(icon(2).Visible)
                     Assert.Equal({icon(0).Name, icon(1).Name}, {TopAt(f, icon(0)), TopAt(f, icon(1))})
                     InstallerTests.Raise(icon(0), "OnMouseLeave")
                 Next
                 Assert.Equal({"TextBoxSN_SOL", "TextBox2"}, {TopAt(f, f.TextBoxSN_SOL), TopAt(f, f.TextBox2)})
             End Sub)
    End Sub

    <Runtime.InteropServices.DllImport("libX11")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function

    <Runtime.InteropServices.DllImport("libX11")>
    Private Shared Function XTranslateCoordinates(display As IntPtr, source As IntPtr, target As IntPtr, x As Integer, y As Integer, ByRef targetX As Integer, ByRef targetY As Integer, ByRef child As IntPtr) As Boolean
    End Function

    ' The name of the control whose window the X server shows on top at the centre of c.
    Private Shared Function TopAt(f As Form, c As Control) As String
        Static display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim window = f.Handle, child = f.Handle, x = 0, y = 0
        Do While child <> IntPtr.Zero
            window = child
            XTranslateCoordinates(display, f.Handle, window, c.Left + c.Width \ 2, c.Top + c.Height \ 2, x, y, child)
        Loop
        Return Control.FromHandle(window)?.Name
    End Function

    ' The 51st click on Label11 opens desbloqueo.
    <Fact>
    Public Sub Label11FiftyOneClicksOpensDesbloqueo()
        NewWorkFolder()
        OnUi(Sub()
                 Dim f = ShowMsg("6225")
                 Dim opened = 0
                 Gym.OnTick = Sub()
                                  If Open(Of msg.desbloqueo)() IsNot Nothing Then opened += 1 : Open(Of msg.desbloqueo)().Close()
                              End Sub
                 For i = 1 To 50
                     InstallerTests.Raise(f.Label11, "OnClick")
                 Next
                 Assert.Equal(0, opened)
                 InstallerTests.Raise(f.Label11, "OnClick")
                 Assert.Equal(1, opened)
             End Sub)
    End Sub
End Class
