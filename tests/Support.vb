Imports System.IO
Imports System.Threading
Imports System.Collections.Concurrent

''' <summary>
''' What every test shares: a working folder holding the programs' C:\ files (the four databases made
''' from Data/gym.sql), one UI thread on which the forms live, and answers to the message boxes.
''' </summary>
Public Module Gym
    Public ReadOnly Root As String = FindRoot()
    Private ReadOnly queue As New BlockingCollection(Of Action)
    Private ui As Thread
    Private stuck As Boolean
    ''' <summary>Texts of the message boxes shown, in order; each was answered with Rule, or else Answer.</summary>
    Public ReadOnly Boxes As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>While set, answers each message box by its text instead of Answer.</summary>
    Public Rule As Func(Of String, DialogResult)
    ''' <summary>Run on the UI thread every 100 ms, also inside modal dialogs: a test's stand-in user.</summary>
    Public OnTick As Action

    Private Function FindRoot() As String
        Dim d = New DirectoryInfo(If(Environment.GetEnvironmentVariable("GYM_ROOT"), AppDomain.CurrentDomain.BaseDirectory))
        While Not File.Exists(Path.Combine(d.FullName, "Directory.Build.props"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>Disposes every form the last test left (open or a closed default instance): Mono crashes
    ''' when its finalizer disposes a form at unload.</summary>
    Private Sub DisposeForms()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each program In {GetType(UpdateSGP.Form1), GetType(msg.Form1), GetType(QuateVik.Form_PRINCIPAL)}
            Dim forms = program.Assembly.GetType(program.Namespace & ".My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            For Each field In forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim form = TryCast(field.GetValue(forms), Form)
                If form IsNot Nothing Then form.Dispose() : field.SetValue(forms, Nothing)
            Next
        Next
    End Sub

    ''' <summary>A new empty working folder with the four databases as the installer writes them.</summary>
    Public Function NewWorkFolder() As String
        If ui IsNot Nothing Then OnUi(AddressOf DisposeForms)
        Dim dir = Path.Combine(Path.GetTempPath(), "gymtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim installed = Path.Combine(Root, "001_UpdateSGP/src/My/Resources/")
        For Each db In {"DATA1", "DBA", "DBVE", "DBVI"}
            File.Copy(installed & db & ".mdb", Path.Combine(dir, "C:\VELNOTOR\GYM\DATA\" & db & ".mdb"))
        Next
        ' The logos as the installer writes them (ticket, screen, e-mail header).
        File.Copy(installed & "logoSAYprueba22.png", Path.Combine(dir, "C:\VELNOTOR\GYM\DATA\cx99.mdb"))
        File.Copy(installed & "miletorGYMPRObw22.png", Path.Combine(dir, "C:\VELNOTOR\GYM\DATA\cx98.mdb"))
        File.Copy(installed & "miletorGYMPRObw22.png", Path.Combine(dir, "C:\VELNOTOR\GYM\DATA\cx90.mdb"))
        Environment.CurrentDirectory = dir
        QuateVik.My.MySettings.Default.Reset()
        msg.My.MySettings.Default.Reset()
        Boxes.Clear()
        Answer = DialogResult.OK
        Rule = Nothing
        OnTick = Nothing
        Return dir
    End Function

    ''' <summary>Runs SQL on C:\VELNOTOR\GYM\DATA\&lt;db&gt;.mdb of the working folder; gives the rows of its last select.</summary>
    Public Function Query(db As String, sql As String) As DataTable
        Dim t As New DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=C:\VELNOTOR\GYM\DATA\" & db & ".mdb"), a As New Mono.Data.Sqlite.SqliteDataAdapter(sql, c)
            a.Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>Runs the action on the one UI thread, answering any message box it shows.</summary>
    Public Sub OnUi(action As Action)
        ' Once an action has hung the UI thread, the later ones fail at once instead of waiting in turn.
        If stuck Then Throw New TimeoutException("UI thread hung by an earlier action")
        If ui Is Nothing Then
            ui = New Thread(AddressOf Pump) With {.IsBackground = True}
            ui.SetApartmentState(ApartmentState.STA)
            ui.Start()
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() OnUi(AddressOf DisposeForms)
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        queue.Add(Sub()
                      Try
                          action()
                      Catch ex As Exception
                          failure = ex
                      Finally
                          done.Set()
                      End Try
                  End Sub)
        If Not done.Wait(120000) Then stuck = True : Throw New TimeoutException("UI action did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private context As SynchronizationContext
    Private pending As Boolean

    Private Sub Pump()
        context = New WindowsFormsSynchronizationContext()
        SynchronizationContext.SetSynchronizationContext(context)
        Dim answerer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler answerer.Tick, AddressOf AnswerBoxes
        answerer.Start()
        While True
            Dim a As Action = Nothing
            If queue.TryTake(a, 20) Then a() Else Application.DoEvents()
        End While
    End Sub

    ''' <summary>The first open form of type T, or Nothing.</summary>
    Public Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ' Message boxes are answered first; the stand-in user acts only while none is open. Its action is
    ' posted to the message loop, not run inside the tick (Mono holds a timer while its Tick runs), so it
    ' may act again inside a dialog that its own action opened.
    Private Sub AnswerBoxes(sender As Object, e As EventArgs)
        Dim shown = False
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            shown = True
            If f.DialogResult = DialogResult.None Then
                Dim msg = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim text = If(msg Is Nothing, f.Text, CStr(msg.GetValue(f)))
                Boxes.Add(text)
                f.DialogResult = If(Rule Is Nothing, Answer, Rule(text))
            End If
        Next
        Dim act = OnTick
        If shown OrElse act Is Nothing OrElse pending Then Return
        pending = True
        context.Post(Sub(state)
                         pending = False
                         Try
                             act()
                         Catch ex As Exception
                             Boxes.Add("OnTick: " & ex.Message)
                         End Try
                     End Sub, Nothing)
    End Sub

    ''' <summary>Lets the UI thread run its timers and messages for a while.</summary>
    Public Sub Wait(ms As Integer)
        Dim t = Environment.TickCount
        While Environment.TickCount - t < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Text of the files that appear in a folder within 30 s, pdftotext for PDFs, with runs of blanks as one space.
    Public Function NewFiles(folder As String, before As String(), needle As String) As String
        Dim t = Environment.TickCount, text = ""
        While Not text.Contains(needle) AndAlso Environment.TickCount - t < 30000
            Threading.Thread.Sleep(500)
            text = ""
            For Each f In Directory.GetFiles(folder).Except(before).Where(Function(n) Not n.EndsWith(".part"))
                text &= If(f.EndsWith(".pdf"), Pdf(f), File.ReadAllText(f))
            Next
        End While
        Return text
    End Function

    Public Function Pdf(file As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p As Object = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {psi})
        Return Text.RegularExpressions.Regex.Replace(p.StandardOutput.ReadToEnd(), "[ \t]+", " ")
    End Function

    ''' <summary>Runs one of the programs as its own process in the working folder (System's own Process:
    ''' the programs compile in a stand-in of the same name).</summary>
    Public Function RunProgram(exe As String, args As String, Optional timeoutMs As Integer = 60000) As Object
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & args) With {
            .UseShellExecute = False, .WorkingDirectory = Environment.CurrentDirectory}
        Dim p As Object = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {psi})
        p.WaitForExit(timeoutMs)
        Return p
    End Function
End Module
