''' <summary>
''' The main window as the program joins it: the start, the About box, help and the demo link.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartShowsDemoNoticeThenBasicAdditionWithStatsAndRunningTimer()
        ' The form is built here rather than started, so the demo notice that Show brings up can
        ' be caught and closed.
        Dim Main As New MainForm()
        Dim Title As String = WithDialog(AddressOf Main.Show, Sub(Dialog) CType(Dialog, DemoDialog).ButtonOK.PerformClick())
        Try
            Assert.Equal("SelreNo's Math Flashcard Demo Software", Title)
            Assert.True(Main.MenuItemBasicAddSubAdd.Checked)
            Assert.True(Main.TableAdditionProblem.Visible)
            Assert.Equal("Basic Addition/Subtraction Tables", Main.Text)
            ' Starting logs the first problem type as a change.
            Assert.Equal({"Change to: Basic Addition"}, LogLines(Main.LogBoxesControl.CorrectListBox))
            Assert.True(Main.UserStatsControl.Visible)
            Assert.Equal("0", Main.UserStatsControl.CorrectCountLabel.Text)
            Assert.True(Main.DemoControl.Visible)
            Assert.Equal("Go to www.flashcardmaker.example", Main.DemoControl.WebTextValue)
            Dim Shown As Boolean = Main.DemoControl.LabelMainText.Visible
            ' The demo text's visibility must change on its own, so it blinks.
            Assert.True(PumpUntil(Function() Main.DemoControl.LabelMainText.Visible <> Shown))
            ' The pattern needs the timer past zero but under ten seconds.
            Assert.True(PumpUntil(Function() Main.CommonButtonsControl.Time Like "Time 000:00:0[1-9]"))
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheAssemblyDetails()
        Dim Main As MainForm = StartMainForm()
        Dim Labels As String() = Nothing
        ' The About labels are read inside the callback while the dialog is still open; the
        ' asserts run after Main is disposed.
        Dim Title As String = WithDialog(AddressOf Main.MenuItemHelpAbout.PerformClick, _
            Sub(Dialog)
                Dim About As AboutForm = CType(Dialog, AboutForm)
                Labels = {About.AuthorTitle.Text, About.AuthorCompany.Text, About.AuthorDescription.Text, _
                          About.AuthorVersion.Text, About.AuthorCopyright.Text}
            End Sub)
        Main.Dispose()
        Assert.Equal("About SelreNo's Math Flashcard Program", Title)
        Assert.Equal("SelreNo's Math Flashcard Program", Labels(0))
        Assert.Equal("CalriRex", Labels(1))
        Assert.Contains("Math flashcards", Labels(2))
        ' The version line puts the assembly's four-part version after "Version: ".
        Assert.Equal("Version: 1.0.0.0", Labels(3))
        Assert.Contains("Copyright", Labels(4))
    End Sub

End Class

''' <summary>
''' Help > Contents, Help > Demo and the demo notice's web link hand their file or address on.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub HelpContentsOpensHelpChmInTheViewer()
        Dim Viewer As String = Recorder("helpviewer")
        ' MONO_HELP_VIEWER is set to the recorder's path without ".args" before the form starts.
        ' The expected help path uses a forward slash.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Viewer.Replace(".args", ""))
        Dim Main As MainForm = StartMainForm()
        Main.MenuItemHelpContents.PerformClick()
        Main.Dispose()
        Assert.Equal(Application.StartupPath & "/Help.chm", Recorded(Viewer))
    End Sub

    <Fact>
    Public Sub HelpDemoPlaysTheVideoOfTheEntryClicked()
        Dim Player As String = Recorder("wmplayer.exe")
        Dim Main As MainForm = StartMainForm()
        ' Each Demo entry plays its own video from the Demos folder beside the program, with one
        ' folder per menu group.
        Main.MenuItemDemoAdvTimeMoney_Time.PerformClick()
        Assert.Equal(Application.StartupPath & "\Demos\AdvancedTimeMoney\Time.wmv", Recorded(Player))
        Main.MenuItemDemoBasicMultiDiv_Div.PerformClick()
        Assert.Equal(Application.StartupPath & "\Demos\MultiplicationDivisionTables\Division.wmv", Recorded(Player))
        Main.Dispose()
    End Sub

    <Fact>
    Public Sub DemoNoticeLinkOpensTheBrowserAtItsAddress()
        Dim Browser As String = Recorder("IExplore")
        Dim Main As MainForm = StartMainForm()
        Dim Link As LinkLabel = Main.DemoControl.LinkLabelWebText
        ' OnLinkClicked is protected, so reflection raises the click for the label's first link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(Link, New Object() {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
        Main.Dispose()
        ' The browser gets the notice's address with the http scheme in front, and the link is
        ' then marked visited.
        Assert.Equal("http://www.flashcardmaker.example", Recorded(Browser))
        Assert.True(Link.LinkVisited)
    End Sub

End Class

''' <summary>
''' The stats, the log and the common buttons under the problem.
''' </summary>
Public Class StatsLogAndButtonsTests

    <Fact>
    Public Sub RightWrongAndSkippedAnswersAreCountedAndLogged()
        Dim Main As MainForm = StartMainForm()
        Try
            Dim Answer As TextBox = Main.TableAdditionProblem.Equation.AnswerTextBox
            ' The first table problem is 7 + 1, so 8 is right. 1 is wrong for the next, 7 + 6,
            ' which stays on show for Skip.
            Enter(Answer, "8")
            Enter(Answer, "1")
            ' Skip shows a dialog titled Correct Answer and logs the problem with its answer and
            ' "Skipped" in the incorrect box. It then moves on to 7 + 3.
            Dim Title As String = WithDialog(AddressOf Main.CommonButtonsControl.SkipButton.PerformClick)
            Assert.Equal("Correct Answer", Title)
            Assert.Equal({"1", "1", "1"}, {Main.UserStatsControl.CorrectCountLabel.Text, _
                Main.UserStatsControl.IncorrectCountLabel.Text, Main.UserStatsControl.SkippedCountLabel.Text})
            Assert.Equal({"Change to: Basic Addition", "1)  7 + 1 = 8"}, LogLines(Main.LogBoxesControl.CorrectListBox))
            Assert.Equal({"7 + 6 = 1", "7 + 6 = 13 Skipped"}, LogLines(Main.LogBoxesControl.IncorrectListBox))
            Assert.Equal("7 + 3", Main.TableAdditionProblem.Equation.FirstNumber & " + " & Main.TableAdditionProblem.Equation.SecondNumber)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZeroesStatsLogAndTimerAndShowsTheNextProblem()
        Dim Main As MainForm = StartMainForm()
        Try
            Enter(Main.TableAdditionProblem.Equation.AnswerTextBox, "8")
            Enter(Main.TableAdditionProblem.Equation.AnswerTextBox, "1")
            ' More than a second passes so that the timer has something to reset.
            Pump(1100)
            Main.CommonButtonsControl.ResetButton.PerformClick()
            Assert.Equal({"0", "0", "0"}, {Main.UserStatsControl.CorrectCountLabel.Text, _
                Main.UserStatsControl.IncorrectCountLabel.Text, Main.UserStatsControl.SkippedCountLabel.Text})
            Assert.Empty(LogLines(Main.LogBoxesControl.CorrectListBox))
            Assert.Empty(LogLines(Main.LogBoxesControl.IncorrectListBox))
            Assert.Equal("Time 000:00:00", Main.CommonButtonsControl.Time)
            ' Reset keeps the place in the table: 7 + 6 was on show, so the next problem is 7 + 3.
            Assert.Equal("7 + 3", Main.TableAdditionProblem.Equation.FirstNumber & " + " & Main.TableAdditionProblem.Equation.SecondNumber)
            Enter(Main.TableAdditionProblem.Equation.AnswerTextBox, "10")
            ' Log numbering starts again at 1, and no "Change to:" line is written.
            Assert.Equal({"1)  7 + 3 = 10"}, LogLines(Main.LogBoxesControl.CorrectListBox))
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StopDisablesTheProblemAndStartResumes()
        Dim Main As MainForm = StartMainForm()
        Try
            ' Stop disables the problem and the Problem menu, and the time must not move for over
            ' a second.
            Main.CommonButtonsControl.StopStartButton.PerformClick()
            Assert.False(Main.TableAdditionProblem.Enabled)
            Assert.False(Main.MenuItemProblem.Enabled)
            Assert.Equal("Press Start to Resume.", Main.TableAdditionProblem.ResultStatusText)
            Dim Time As String = Main.CommonButtonsControl.Time
            Pump(1100)
            Assert.Equal(Time, Main.CommonButtonsControl.Time)

            ' The same button resumes and clears the status.
            Main.CommonButtonsControl.StopStartButton.PerformClick()
            Assert.True(Main.TableAdditionProblem.Enabled)
            Assert.True(Main.MenuItemProblem.Enabled)
            Assert.Equal("", Main.TableAdditionProblem.ResultStatusText)

            ' Enabling the strip again restarts the count from zero.
            Assert.True(PumpUntil(Function() Main.CommonButtonsControl.Time = "Time 000:00:01"))
            ' _Enabled is set straight on the buttons strip once the time has reached one second
            ' again.
            Main.CommonButtonsControl._Enabled = True
            Assert.True(PumpUntil(Function() Main.CommonButtonsControl.Time <> "Time 000:00:00"))
            Assert.Equal("Time 000:00:01", Main.CommonButtonsControl.Time)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheAnswer()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvAddSubAdd.PerformClick()
            ' Both the answer and a carry box are filled, so Clear is seen to empty each while 9 +
            ' 5 stays.
            Main.AdditionProblem.AnswerTextBox.Text = "12"
            Main.AdditionProblem.Carry1TextBox.Text = "1"
            Main.CommonButtonsControl.ClearButton.PerformClick()
            Assert.Equal("", Main.AdditionProblem.AnswerTextBox.Text)
            Assert.Equal("", Main.AdditionProblem.Carry1TextBox.Text)
            Assert.Equal("9 + 5 = 14", Main.AdditionProblem.CorrectProblemAndAnswer)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ChangingTheProblemTypeIsLogged()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvTimeMoneyMoney.PerformClick()
            ' The window title names the menu group of the new type.
            Assert.Equal("Advanced Time/Money", Main.Text)
            Assert.False(Main.TableAdditionProblem.Visible)
            Assert.False(Main.MenuItemBasicAddSubAdd.Checked)
            Assert.Equal({"Change to: Basic Addition", "Change to: Advanced Money"}, LogLines(Main.LogBoxesControl.CorrectListBox))
        Finally
            Main.Dispose()
        End Try
    End Sub

End Class

''' <summary>
''' Log > On/Off: inside the main window on a wide screen, a log window of its own on a screen up
''' to 800 pixels wide (run with such a screen too).
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub LogOnOffShowsAndHidesTheLog()
        Dim Main As MainForm = StartMainForm()
        ' The log window is held in a private field, read here by reflection; it exists, hidden,
        ' from the start.
        Dim Log As LogForm = CType(GetType(MainForm).GetField("mLogScreen", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Main), LogForm)
        Try
            Assert.Equal("&On", Main.MenuItemLogOnOff.Text)
            Assert.False(Log.Visible)
            ' The menu text shows what the next click will do.
            Main.MenuItemLogOnOff.PerformClick()
            Assert.Equal("&Off", Main.MenuItemLogOnOff.Text)
            ' At 800 pixels or less, the log gets its own window.
            Dim Wide As Boolean = Screen.PrimaryScreen.WorkingArea.Width > 800
            Dim Width As Integer = Main.ClientSize.Width
            Enter(Main.TableAdditionProblem.Equation.AnswerTextBox, "8")
            Enter(Main.TableAdditionProblem.Equation.AnswerTextBox, "1")
            If Wide Then
                Assert.False(Log.Visible)
                Assert.False(Main.LogBoxesControl.Horizontal)
                Assert.True(Main.LogBoxesControl.IncorrectListBox.Top > Main.LogBoxesControl.CorrectListBox.Bottom)
                ' On a wide screen the two boxes are stacked inside the main window and fit within
                ' its client area.
                Assert.True(Main.LogBoxesControl.CorrectListBox.Right + Main.LogBoxesControl.Left <= Main.ClientSize.Width)
            Else
                ' On a narrow screen the log window shows the boxes side by side, with the same
                ' entries.
                Assert.True(Log.Visible)
                Assert.True(Log.LogBoxesControl.IncorrectListBox.Left > Log.LogBoxesControl.CorrectListBox.Right)
                Assert.Equal({"Change to: Basic Addition", "1)  7 + 1 = 8"}, LogLines(Log.LogBoxesControl.CorrectListBox))
                Assert.Equal({"7 + 6 = 1"}, LogLines(Log.LogBoxesControl.IncorrectListBox))
                ' Closing by the user only hides the window, so it can be shown again.
                Log.Close()
                Assert.False(Log.Visible)
                Assert.False(Log.IsDisposed)
            End If
            Main.MenuItemLogOnOff.PerformClick()
            Assert.Equal("&On", Main.MenuItemLogOnOff.Text)
            ' Width was taken with the log on. Turning the log off narrows the client area by 207
            ' pixels on a wide screen and leaves it unchanged on a narrow one.
            Assert.Equal(Width - If(Wide, 207, 0), Main.ClientSize.Width)
            Assert.False(Log.Visible)
            Main.MenuItemLogOnOff.PerformClick()
            ' Turning the log on again shows the window only on a narrow screen.
            Assert.Equal(Not Wide, Log.Visible)
        Finally
            Main.Dispose()
            Log.Dispose()
        End Try
    End Sub

End Class
