Imports System.Reflection

''' <summary>
''' Drives the program's forms from a test as a pupil would: typing keys, pumping the message loop
''' and answering the modal dialogs the program opens.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' Raises a KeyPress on the control, as a key typed into it does.
    ''' </summary>
    Public Sub Press(ByVal Target As Control, ByVal Key As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(Target, New Object() {New KeyPressEventArgs(Key)})
    End Sub

    ''' <summary>
    ''' Types the answer into the box and presses Enter.
    ''' </summary>
    Public Sub Enter(ByVal Target As Control, ByVal Text As String)
        Target.Text = Text
        Press(Target, ControlChars.Cr)
    End Sub

    Public Sub Pump(ByVal Milliseconds As Integer)
        PumpUntil(Function() False, Milliseconds)
    End Sub

    ''' <summary>
    ''' Runs the message loop until Condition holds or the time is up; returns Condition.
    ''' </summary>
    Public Function PumpUntil(ByVal Condition As Func(Of Boolean), Optional ByVal Milliseconds As Integer = 3000) As Boolean
        Dim Watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do Until Condition() OrElse Watch.ElapsedMilliseconds >= Milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return Condition()
    End Function

    ''' <summary>
    ''' Runs Action, which opens a modal dialog; Answer is called with the dialog once it shows,
    ''' and the dialog is closed. Returns the dialog's title, or Nothing when none opened.
    ''' </summary>
    Public Function WithDialog(ByVal Action As Action, Optional ByVal Answer As Action(Of Form) = Nothing) As String
        Dim Title As String = Nothing
        Dim Poll As New Timer()
        Poll.Interval = 50
        AddHandler Poll.Tick, Sub()
                                  For Each Open As Form In Application.OpenForms
                                      If Open.Modal AndAlso Open.Visible Then
                                          Poll.Stop()
                                          Title = Open.Text
                                          If Answer IsNot Nothing Then Answer(Open)
                                          Open.Close()
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
        Try
            Action()
        Finally
            Poll.Dispose()
        End Try
        Return Title
    End Function

    ''' <summary>
    ''' A MainForm as the program starts it: created, shown, its demo notice closed with OK.
    ''' </summary>
    Public Function StartMainForm() As MainForm
        Dim Main As New MainForm()
        WithDialog(AddressOf Main.Show, Sub(Dialog) CType(Dialog, DemoDialog).ButtonOK.PerformClick())
        Return Main
    End Function

    ''' <summary>
    ''' Puts a program of this name first on PATH that records its argument; returns the file it is
    ''' written to.
    ''' </summary>
    Public Function Recorder(ByVal Name As String) As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "selreno-tests")
        Dim Program As String = IO.Path.Combine(Folder, Name)
        IO.Directory.CreateDirectory(Folder)
        IO.File.WriteAllText(Program, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > ""$0.tmp"" && mv ""$0.tmp"" ""$0.args""" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Program).WaitForExit()
        IO.File.Delete(Program & ".args")
        Dim Path As String = Environment.GetEnvironmentVariable("PATH")
        If Not Path.StartsWith(Folder & ":") Then Environment.SetEnvironmentVariable("PATH", Folder & ":" & Path)
        Return Program & ".args"
    End Function

    ''' <summary>
    ''' The argument the recorder was started with, waiting a few seconds for it to run.
    ''' </summary>
    Public Function Recorded(ByVal ArgsFile As String) As String
        Dim Watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do Until IO.File.Exists(ArgsFile) OrElse Watch.ElapsedMilliseconds > 5000
            Threading.Thread.Sleep(20)
        Loop
        Dim Args As String = IO.File.ReadAllText(ArgsFile)
        IO.File.Delete(ArgsFile)
        Return Args
    End Function

    Public Function LogLines(ByVal Box As ListBox) As String()
        Return Box.Items.Cast(Of String)().ToArray()
    End Function

End Module
