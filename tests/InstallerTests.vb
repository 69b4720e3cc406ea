Imports System.IO
Imports Xunit

Public Class InstallerTests
    ' U1: Aceptar enables the driver step and the installer stays; Cancelar closes it 1.5 s later.
    <Fact>
    Public Sub LicenceAcceptedEnablesDriverStepDeclinedCloses()
        NewWorkFolder()
        OnUi(Sub()
                 Gym.OnTick = Sub() Open(Of UpdateSGP.Form2)()?.Button1.PerformClick()
                 Dim f1 = UpdateSGP.My.MyProject.Forms.Form1
                 f1.Show()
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
End Class

Public Class ActivationHelperTests
    ' M1: "msg 1346" rewrites VERSION.cod with its two lines and exits without a window.
    <Fact>
    Public Sub VersionArgumentRewritesVersionFile()
        NewWorkFolder()
        File.WriteAllText("C:\VELNOTOR\GYM\VERSION.cod", "old" & vbCrLf & "old" & vbCrLf & "old")
        Dim p = RunProgram("msg.exe", "1346")
        Assert.True(p.HasExited)
        Assert.Equal(0, p.ExitCode)
        Assert.Equal({"Versión: 2.9.9", "Versión Completa"}, File.ReadAllLines("C:\VELNOTOR\GYM\VERSION.cod"))
    End Sub
End Class
