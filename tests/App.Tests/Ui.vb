Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one UI thread with a message loop, as the program runs: the default form
''' instances of My.Forms belong to the thread that made them, and timers tick on it.
''' </summary>
Public Module Ui
    Private host As Control
    Private uiThread As Thread
    Private ReadOnly errors As New List(Of Exception)
    Private ReadOnly answered As New List(Of Form)
    Private ReadOnly waiting As New List(Of Windows.Forms.Timer)

    ''' <summary>The program's folder as App_Path() gives it.</summary>
    Public ReadOnly Property AppPath As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    Private Sub Start()
        If uiThread IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        uiThread = New Thread(Sub()
                                  Try
                                      Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                      AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception)
                                      host = New Control()
                                      host.CreateControl()
                                      Dim h = host.Handle
                                  Catch ex As Exception
                                      failure = ex
                                  Finally
                                      ready.Set()
                                  End Try
                                  If failure Is Nothing Then Application.Run()
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        If Not ready.WaitOne(60000) Then failure = New TimeoutException("The UI thread did not start.")
        If failure IsNot Nothing Then uiThread = Nothing : Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Runs the body on the UI thread and fails with what it or a timer threw.</summary>
    Public Sub Run(body As Action)
        Start()
        Dim failure As Exception = Nothing
        Dim done = host.BeginInvoke(New MethodInvoker(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                          If failure Is Nothing AndAlso errors.Count > 0 Then failure = errors(0)
                                          errors.Clear()
                                      End Sub))
        If Not done.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("The UI thread is stuck, e.g. in an unanswered dialog.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Lets the UI thread's timers tick for ms milliseconds or until done says so.</summary>
    Public Sub Pump(ms As Integer, Optional done As Func(Of Boolean) = Nothing)
        Dim sw = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Exit Do
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Disposes every default form and lays out empty data folders.</summary>
    Public Sub Fresh()
        For Each w In waiting
            w.Stop()
        Next
        waiting.Clear()
        Dim forms = My.MyProject.Forms
        For Each p In forms.GetType().GetProperties()
            If p.CanWrite Then p.SetValue(forms, Nothing)
        Next
        For Each d In {"Apps", "Apps Picture", "Tab", "Tab Picture", "Themes", "Resource", "Music"}
            If Directory.Exists(AppPath & d) Then Directory.Delete(AppPath & d, True)
            Directory.CreateDirectory(AppPath & d)
        Next
        Directory.CreateDirectory(AppPath & "Resource/Web")
    End Sub

    ''' <summary>Starts the program as its start does: the launcher, which shows the bar.</summary>
    Public Function StartBar() As CyreRia.bar
        My.MyProject.Forms.launcher.Show()
        Return My.MyProject.Forms.bar
    End Function

    ''' <summary>Calls a handler or other member that the form keeps private.</summary>
    Public Function Fire(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function Click(Optional button As MouseButtons = MouseButtons.Left) As MouseEventArgs
        Return New MouseEventArgs(button, 1, 0, 0, 0)
    End Function

    Public Sub Write(file As String, text As String)
        IO.File.WriteAllText(AppPath & file, text)
    End Sub

    ''' <summary>Writes file as an executable shell script that runs line.</summary>
    Private Sub Script(file As String, line As String)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & line & vbLf)
        Process.Start("chmod", "+x " & file).WaitForExit()
    End Sub

    ''' <summary>Writes an executable Resource/launch.sh that creates target when it runs.</summary>
    Public Function LaunchScript(target As String) As String
        Dim launch = AppPath & "Resource/launch.sh"
        Script(launch, "touch " & target)
        Return launch
    End Function

    ''' <summary>
    ''' Puts an xdg-open first on PATH that writes its arguments, each in brackets, to the file
    ''' whose path it returns.
    ''' </summary>
    Public Function Opener() As String
        Dim bin = AppPath & "Resource/bin"
        Dim opened = AppPath & "Resource/opened.txt"
        Directory.CreateDirectory(bin)
        Script(bin & "/xdg-open", "printf '[%s]' ""$@"" > '" & opened & "'")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return opened
    End Function

    ''' <summary>Lets the UI thread's timers tick until xdg-open has written file, and reads it.</summary>
    Public Function Opened(file As String) As String
        Pump(3000, Function() IO.File.Exists(file) AndAlso IO.File.ReadAllText(file) <> "")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    ''' <summary>
    ''' Answers the next modal dialog (InputBox, MsgBox, file or folder dialog) that the code under
    ''' test opens: its text or file name box gets reply (unless Nothing) and its OK or Open button
    ''' is pressed. Answers wait their turn: each takes the dialog that follows the one before it.
    ''' The function returned gives the dialog's caption and texts.
    ''' </summary>
    Public Function Answer(reply As String) As Func(Of String)
        Dim seen As String = Nothing
        Dim known = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        waiting.Add(t)
        AddHandler t.Tick, Sub()
                               If waiting(0) IsNot t Then Return
                               For Each f As Form In Application.OpenForms
                                   If known.Contains(f) OrElse answered.Contains(f) OrElse Not f.Visible Then Continue For
                                   t.Stop()
                                   waiting.Remove(t)
                                   answered.Add(f)
                                   AddHandler f.VisibleChanged, Sub() If Not f.Visible Then answered.Remove(f)
                                   seen = f.Text & " " & String.Join(" ", AllControls(f).Select(Function(c) c.Text))
                                   For Each c In AllControls(f)
                                       If reply IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)) Then c.Text = reply
                                   Next
                                   Dim ok = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse {"OK", "Open"}.Contains(b.Text.Replace("&", "")))
                                   If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Return Function() seen
    End Function

    Private Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function
End Module
