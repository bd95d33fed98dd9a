''' <summary>
''' Runs a set of arithmetic, time and money drill controls in one window and switches between them
''' from the first top-level menu, keeping the active control in mProblem. The problem controls and
''' the common buttons control signal the form by raising Invalidated, and the form then reads their
''' flags and properties to update the stats, the logs and the problem counter. Each log write and
''' clear goes to both the embedded LogBoxesControl and the separate LogForm. DialogSize decides
''' which of the two logs is shown and how big the client area is, from the screen width, the log
''' menu text and whether Advanced Money is checked. The Help menu opens the help file or the about
''' box, or launches wmplayer.exe with a quoted demo path.
''' </summary>
Public Class MainForm
#Region "Constants"
    Private Const BLANK_STRING As String = ""
    ''' <summary>
    ''' The problem-type strings must match the menu item Text exactly, because the click handlers
    ''' choose controls and demos by comparing against them.
    ''' </summary>
    Private Const ADVANCED_ADD_SUB_PROBLEMTYPE As String = "Advanced Addition/Subtraction"
    Private Const ADV_ADD_PROBLEMTYPE As String = "Advanced Addition"
    Private Const ADV_SUB_PROBLEMTYPE As String = "Advanced Subtraction"
    Private Const BASIC_ADD_SUB_PROBLEMTYPE As String = "Basic Addition/Subtraction Tables"
    Private Const BASIC_ADD_PROBLEMTYPE As String = "Basic Addition"
    Private Const BASIC_SUB_PROBLEMTYPE As String = "Basic Subtraction"
    Private Const ADVANCED_MULT_DIV_PROBLEMTYPE As String = "Advanced Multiplication/Division"
    Private Const ADV_MULT_PROBLEMTYPE As String = "Advanced Multiplication"
    Private Const ADV_DIV_PROBLEMTYPE As String = "Advanced Division"
    Private Const BASIC_MULT_DIV_PROBLEMTYPE As String = "Basic Multiplication/Division Tables"
    Private Const BASIC_MULT_PROBLEMTYPE As String = "Basic Multiplication"
    Private Const BASIC_DIV_PROBLEMTYPE As String = "Basic Division"
    Private Const ADVANCED_TIME_MONEY_PROBLEMTYPE As String = "Advanced Time/Money"
    Private Const ADV_TIME_PROBLEMTYPE As String = "Advanced Time"
    Private Const ADV_MONEY_PROBLEMTYPE As String = "Advanced Money"
    Private Const LOG_PROBLEMTYPE As String = "Log"
    ''' <summary>
    ''' Screens wider than this get the log embedded in the main window; narrower ones get the
    ''' separate log window instead.
    ''' </summary>
    Private Const SEPARATE_LOG_SCREENWIDTH As Integer = 800
    Private Const EXTRA_FRAMEWIDTH As Integer = 207
    Private Const DEFAULT_FRAMEWIDTH As Integer = 565
    Private Const EXTRA_FRAMEHEIGTH As Integer = 55
    Private Const DEFAULT_FRAMEHEIGTH As Integer = 335
    Private Const EXTRA_LOG_X As Integer = 147
    Private Const DEFAULT_LOG_X As Integer = 560
    Private Const EXTRA_LOG_Y As Integer = 147
    Private Const DEFAULT_LOG_Y As Integer = -8
    ''' <summary>
    ''' Default positions of the money problem, common buttons and stats controls; DialogSize
    ''' restores them on every call, so leaving Advanced Money undoes the reduced layout.
    ''' </summary>
    Private Const MONEY_PROBLEM_LOC_X As Integer = 192
    Private Const MONEY_PROBLEM_LOC_Y As Integer = 0
    Private Const MONEY_COMMON_LOC_X As Integer = 0
    Private Const MONEY_COMMON_LOC_Y As Integer = 256
    Private Const MONEY_STATS_LOC_X As Integer = 8
    Private Const MONEY_STATS_LOC_Y As Integer = 32
    ''' <summary>
    ''' At or below this working-area width, Advanced Money uses the reduced layout defined by the
    ''' constants that follow.
    ''' </summary>
    Private Const MONEY_REDUCED_SCREENWIDTH As Integer = 640
    Private Const MONEY_REDUCED_PROBLEM_LOC_X As Integer = 0
    Private Const MONEY_REDUCED_PROBLEM_LOC_Y As Integer = 0
    Private Const MONEY_REDUCED_COMMON_LOC_X As Integer = 0
    Private Const MONEY_REDUCED_COMMON_LOC_Y As Integer = 320
    Private Const MONEY_REDUCED_STATS_LOC_X As Integer = 200
    Private Const MONEY_REDUCED_STATS_LOC_Y As Integer = 265
    Private Const MONEY_REDUCED_EXTRA_FRAMEWIDTH As Integer = 147
    Private Const MONEY_REDUCED_DEFAULT_FRAMEWIDTH As Integer = 520
    Private Const MONEY_REDUCED_DEFAULT_FRAMEHEIGTH As Integer = 400
    ''' <summary>
    ''' The log menu item's Text doubles as the log state: DialogSize and the toggle handler compare
    ''' it with these values, and the ampersand gives the menu item its keyboard mnemonic.
    ''' </summary>
    Private Const LOGMENU_OFF As String = "&Off"
    Private Const LOGMENU_ON As String = "&On"
#End Region
#Region "Member Variables"
    ''' <summary>
    ''' Relative to the program folder; the constructor turns each into a full, quoted path.
    ''' </summary>
    Private mWMV_AddTables As String = "Demos\AdditionSubtractionTables\Addition.wmv"
    Private mWMV_SubTables As String = "Demos\AdditionSubtractionTables\Subtraction.wmv"
    Private mWMV_AdvAdd As String = "Demos\AdvancedAdditionSubtraction\Addition.wmv"
    Private mWMV_AdvSub As String = "Demos\AdvancedAdditionSubtraction\Subtraction.wmv"
    Private mWMV_MultiTables As String = "Demos\MultiplicationDivisionTables\Multiplication.wmv"
    Private mWMV_DivTables As String = "Demos\MultiplicationDivisionTables\Division.wmv"
    Private mWMV_AdvMulti As String = "Demos\AdvancedMultiplicationDivision\Multiplication.wmv"
    Private mWMV_AdvDiv As String = "Demos\AdvancedMultiplicationDivision\Division.wmv"
    Private mWMV_AdvTime As String = "Demos\AdvancedTimeMoney\Time.wmv"
    Private mWMV_AdvMoney As String = "Demos\AdvancedTimeMoney\Money.wmv"
    Private mWMV_Log As String = "Demos\Log.wmv"
    Private mHelpFile As String = "Help.chm"
    Private mLogScreen As LogForm
    ''' <summary>
    ''' The control of the checked problem type; it stays Nothing until the constructor's first menu
    ''' click selects one.
    ''' </summary>
    Private mProblem As ProblemInterface
    ''' <summary>
    ''' Number given to the next correct answer in the log; it is set to 1 by the first problem
    ''' selection, so the field's initial zero is never logged.
    ''' </summary>
    Private mProblemNumber As Integer
#End Region
    ''' <summary>
    ''' mLogScreen must exist before the first menu click, because that click runs
    ''' MenuItemProblem_Click, which calls DialogSize and writes to both logs. The log toggle then
    ''' runs DialogSize a second time.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mLogScreen = New LogForm()
        'Select the first problem type under the Problem Type menu
        MainMenu.MenuItems.Item(0).MenuItems.Item(0).MenuItems.Item(0).PerformClick()
        'The default setup is on.  The change of text is done within the routine
        MenuItemLogOnOff_Click(Nothing, Nothing)
        'Make sure the Helpfile includes the program's directory, whatever the working directory
        mHelpFile = Application.StartupPath & "\" & mHelpFile
        'Change WMV filenames to include directory they are in
        mWMV_AddTables = Chr(34) & Application.StartupPath & "\" & mWMV_AddTables & Chr(34)
        ' Wrapping the path in Chr(34) quotes keeps it a single command-line argument for
        ' wmplayer.exe when the folder has spaces, e.g. C:\My Apps gives "C:\My
        ' Apps\Demos\AdditionSubtractionTables\Subtraction.wmv". The help path needs no quotes
        ' because ShowHelp takes a path, not a command line.
        mWMV_SubTables = Chr(34) & Application.StartupPath & "\" & mWMV_SubTables & Chr(34)
        mWMV_AdvAdd = Chr(34) & Application.StartupPath & "\" & mWMV_AdvAdd & Chr(34)
        mWMV_AdvSub = Chr(34) & Application.StartupPath & "\" & mWMV_AdvSub & Chr(34)
        mWMV_MultiTables = Chr(34) & Application.StartupPath & "\" & mWMV_MultiTables & Chr(34)
        mWMV_DivTables = Chr(34) & Application.StartupPath & "\" & mWMV_DivTables & Chr(34)
        mWMV_AdvMulti = Chr(34) & Application.StartupPath & "\" & mWMV_AdvMulti & Chr(34)
        mWMV_AdvDiv = Chr(34) & Application.StartupPath & "\" & mWMV_AdvDiv & Chr(34)
        mWMV_AdvTime = Chr(34) & Application.StartupPath & "\" & mWMV_AdvTime & Chr(34)
        mWMV_AdvMoney = Chr(34) & Application.StartupPath & "\" & mWMV_AdvMoney & Chr(34)
        mWMV_Log = Chr(34) & Application.StartupPath & "\" & mWMV_Log & Chr(34)
        'Show the demo notice
        DemoControl.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the demo dialog modally each time the form loads. A form shown with ShowDialog is not
    ''' disposed when it closes, so it is disposed here.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim Frm As New DemoDialog()
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub
    'Clears the ListBoxes
    Private Sub ClearListBox()
        ' Clears both logs so they stay in step.
        LogBoxesControl.ClearListBoxes()
        mLogScreen.ClearListBoxes()
    End Sub
    ''' <summary>
    ''' Builds the size from defaults plus extras. Worked example on a 1024-wide screen with
    ''' Advanced Money checked and the menu reading "&amp;Off": W = 565+147+207 = 919, H = 335+55 =
    ''' 390, X = 560+147 = 707, so the client area is 919x390 and the log boxes sit at (707,-8).
    ''' </summary>
    Private Sub DialogSize()
        Dim W As New Integer
        Dim H As New Integer
        Dim X As New Integer
        Dim Y As New Integer
        Dim Counter As Integer
        Dim SubCounter As Integer
        Dim MenuCount As Integer
        Dim SubMenuCount As Integer
        Dim ScreenWidth As Integer
        Dim ScreenHeight As Integer
        ' WorkingArea leaves out the taskbar, so the thresholds compare against the usable width.
        With Screen.PrimaryScreen.WorkingArea
            ScreenWidth = .Width
            ScreenHeight = .Height
        End With
        W = DEFAULT_FRAMEWIDTH
        H = DEFAULT_FRAMEHEIGTH
        X = DEFAULT_LOG_X
        Y = DEFAULT_LOG_Y
        MoneyProblem.Location = New Point(MONEY_PROBLEM_LOC_X, MONEY_PROBLEM_LOC_Y)
        CommonButtonsControl.Location = New Point(MONEY_COMMON_LOC_X, MONEY_COMMON_LOC_Y)
        ' Brought to the front here and sent to the back in the reduced money layout, so each call
        ' sets the stacking order afresh.
        CommonButtonsControl.BringToFront()
        UserStatsControl.Location = New Point(MONEY_STATS_LOC_X, MONEY_STATS_LOC_Y)
        ' Count minus one because the For loops include their upper bound.
        MenuCount = MainMenu.MenuItems.Item(0).MenuItems.Count - 1
        For Counter = 0 To MenuCount
            SubMenuCount = MainMenu.MenuItems.Item(0).MenuItems.Item(Counter).MenuItems.Count - 1
            For SubCounter = 0 To SubMenuCount
                If MainMenu.MenuItems.Item(0).MenuItems.Item(Counter).MenuItems.Item(SubCounter).Checked Then
                    'The Problem Type makes that the original height and location cause problems for the Advanced Money Control
                    If MainMenu.MenuItems.Item(0).MenuItems.Item(Counter).MenuItems.Item(SubCounter).Text = ADV_MONEY_PROBLEMTYPE Then
                        ' Reduced layout: the money problem moves to the origin, the buttons go to
                        ' (0,320) behind the other controls, the stats go to (200,265), and the
                        ' frame is set to 520x400 rather than widened.
                        If ScreenWidth <= MONEY_REDUCED_SCREENWIDTH Then
                            MoneyProblem.Location = New Point(MONEY_REDUCED_PROBLEM_LOC_X, MONEY_REDUCED_PROBLEM_LOC_Y)
                            CommonButtonsControl.Location = New Point(MONEY_REDUCED_COMMON_LOC_X, MONEY_REDUCED_COMMON_LOC_Y)
                            CommonButtonsControl.SendToBack()
                            UserStatsControl.Location = New Point(MONEY_REDUCED_STATS_LOC_X, MONEY_REDUCED_STATS_LOC_Y)
                            W = MONEY_REDUCED_DEFAULT_FRAMEWIDTH
                            H = MONEY_REDUCED_DEFAULT_FRAMEHEIGTH
                        Else
                            ' On wider screens the money control only needs more width, so the
                            ' frame grows by 147 and the log boxes shift right by the same amount.
                            W += MONEY_REDUCED_EXTRA_FRAMEWIDTH
                            X += MONEY_REDUCED_EXTRA_FRAMEWIDTH
                        End If
                        ' Setting Counter to its limit and leaving the inner loop ends the outer
                        ' loop too, because its Next then moves Counter past MenuCount.
                        Counter = MenuCount
                        Exit For
                    End If
                End If
            Next
        Next
        ' With the text "&Off", wide screens widen and heighten the frame for the embedded log and
        ' hide the separate window. Narrower screens show the separate window instead. With any
        ' other text the separate window is hidden and no extra size is added.
        If MenuItemLogOnOff.Text = LOGMENU_OFF Then
            If ScreenWidth > SEPARATE_LOG_SCREENWIDTH Then
                W += EXTRA_FRAMEWIDTH
                H += EXTRA_FRAMEHEIGTH
                mLogScreen.Hide()
            Else
                ' The window is shown only when hidden and is then set to the normal state, so it
                ' opens neither minimized nor maximized.
                If Not mLogScreen.Visible Then
                    mLogScreen.Show()
                    mLogScreen.WindowState = FormWindowState.Normal
                End If
            End If
        Else
            mLogScreen.Hide()
        End If
        ' ClientSize leaves out the border and menu, so W and H size only the area inside the
        ' frame.
        ClientSize = New Size(W, H)
        LogBoxesControl.Location = New Point(X, Y)
    End Sub
    ''' <summary>
    ''' Writes to both the embedded log and the separate log, whichever is currently shown.
    ''' </summary>
    Private Sub WriteCorrectListBox(ByVal Text As String)
        LogBoxesControl.WriteCorrectListBox = Text
        mLogScreen.WriteCorrectListBox = Text
    End Sub
    Private Sub WriteIncorrectListBox(ByVal Text As String)
        LogBoxesControl.WriteIncorrectListBox = Text
        mLogScreen.WriteIncorrectListBox = Text
    End Sub

    ''' <summary>
    ''' The buttons control reports presses by invalidating itself, and each Was...Pressed flag is
    ''' tested on its own, so several actions can run in one event. While IsStopButton is true, the
    ''' problem and the problem-type menu are enabled; otherwise both are disabled and the resume
    ''' prompt is shown.
    ''' </summary>
    Private Sub CommonUserControl_Invalidated(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.InvalidateEventArgs) _
                                        Handles CommonButtonsControl.Invalidated
        If CommonButtonsControl.WasStopStartPressed Then
            If CommonButtonsControl.IsStopButton Then
                MainMenu.MenuItems.Item(0).Enabled = True
                mProblem.Enabled = True
                mProblem.ResultStatusText = ""
            Else
                MainMenu.MenuItems.Item(0).Enabled = False
                mProblem.Enabled = False
                mProblem.ResultStatusText = "Press Start to Resume."
            End If
        End If
        If CommonButtonsControl.WasClearPressed Then
            mProblem.Clear()
        End If
        ' Reset starts a fresh session: new problem, zeroed stats, empty logs and numbering back
        ' at 1.
        If CommonButtonsControl.WasResetPressed Then
            mProblem.Reset()
            UserStatsControl.ClearCounts()
            ClearListBox()
            mProblemNumber = 1
        End If
        ' Both reads of CorrectProblemAndAnswer come before Reset, so the message and the log line
        ' describe the skipped problem. A skip is logged as incorrect and does not advance
        ' mProblemNumber.
        If CommonButtonsControl.WasSkipPressed Then
            MessageBox.Show(mProblem.CorrectProblemAndAnswer, "Correct Answer", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            UserStatsControl.IncrementSkipped()
            WriteIncorrectListBox(mProblem.CorrectProblemAndAnswer & " Skipped")
            mProblem.Reset()
        End If
    End Sub

    Private Sub MenuItemHelpAbout_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) _
            Handles MenuItemHelpAbout.Click
        ' Disposed after ShowDialog because a modal form is not disposed when it closes.
        Dim Frm As New AboutForm()
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub
    Private Sub MenuItemHelpContents_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MenuItemHelpContents.Click
        System.Windows.Forms.Help.ShowHelp(Me, mHelpFile)
    End Sub
    ''' <summary>
    ''' One handler for every demo item. The parent item's text names the group and the clicked
    ''' item's text picks the video. The Log item is matched on its own text only when the parent
    ''' text matches none of the five groups, and any text that matches nothing starts nothing.
    ''' </summary>
    Private Sub MenuItemHelpDemo_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MenuItemDemoLog.Click, _
                MenuItemDemoBasicMultiDiv_Multi.Click, MenuItemDemoBasicMultiDiv_Div.Click, _
                MenuItemDemoAdvMultiDiv_Multi.Click, MenuItemDemoAdvMultiDiv_Div.Click, _
                MenuItemDemoBasicAddSub_Add.Click, MenuItemDemoBasicAddSub_Sub.Click, _
                MenuItemDemoAdvAddSub_Add.Click, MenuItemDemoAdvAddSub_Sub.Click, _
                MenuItemDemoAdvTimeMoney_Time.Click, MenuItemDemoAdvTimeMoney_Money.Click
        Dim MenuItem As MenuItem
        Dim SubMenuItem As MenuItem
        MenuItem = CType(sender, MenuItem)
        ' Parent is typed as Menu, so this cast needs the clicked item to sit under a MenuItem,
        ' which holds for the items in the Handles list.
        SubMenuItem = CType(MenuItem.Parent, MenuItem)
        If SubMenuItem.Text = ADVANCED_MULT_DIV_PROBLEMTYPE Then
            If MenuItem.Text = ADV_MULT_PROBLEMTYPE Then
                ' The executable is named without a path, so Process.Start relies on the system to
                ' locate wmplayer.exe.
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvMulti)
            ElseIf MenuItem.Text = ADV_DIV_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvDiv)
            End If
        ElseIf SubMenuItem.Text = ADVANCED_ADD_SUB_PROBLEMTYPE Then
            If MenuItem.Text = ADV_ADD_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvAdd)
            ElseIf MenuItem.Text = ADV_SUB_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvSub)
            End If
        ElseIf SubMenuItem.Text = ADVANCED_TIME_MONEY_PROBLEMTYPE Then
            If MenuItem.Text = ADV_TIME_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvTime)
            ElseIf MenuItem.Text = ADV_MONEY_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AdvMoney)
            End If
        ElseIf SubMenuItem.Text = BASIC_ADD_SUB_PROBLEMTYPE Then
            If MenuItem.Text = BASIC_ADD_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_AddTables)
            ElseIf MenuItem.Text = BASIC_SUB_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_SubTables)
            End If
        ElseIf SubMenuItem.Text = BASIC_MULT_DIV_PROBLEMTYPE Then
            If MenuItem.Text = BASIC_MULT_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_MultiTables)
            ElseIf MenuItem.Text = BASIC_DIV_PROBLEMTYPE Then
                System.Diagnostics.Process.Start("wmplayer.exe", mWMV_DivTables)
            End If
        ElseIf MenuItem.Text = LOG_PROBLEMTYPE Then
            System.Diagnostics.Process.Start("wmplayer.exe", mWMV_Log)
        End If
    End Sub

    ''' <summary>
    ''' The text is flipped before DialogSize because DialogSize reads it to decide the layout.
    ''' </summary>
    Private Sub MenuItemLogOnOff_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MenuItemLogOnOff.Click
        If MenuItemLogOnOff.Text = LOGMENU_ON Then
            MenuItemLogOnOff.Text = LOGMENU_OFF
        Else
            MenuItemLogOnOff.Text = LOGMENU_ON
        End If
        DialogSize()
    End Sub
    ''' <summary>
    ''' Unchecks every item in every problem group and then checks the clicked one, so exactly one
    ''' problem type is checked. DialogSize depends on this to find Advanced Money. The old control
    ''' is hidden before the new one is chosen from the parent and item texts, and the window title
    ''' becomes the group name.
    ''' </summary>
    Private Sub MenuItemProblem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MenuItemBasicAddSubAdd.Click, MenuItemBasicAddSubSub.Click, _
            MenuItemAdvAddSubAdd.Click, MenuItemAdvAddSubSub.Click, _
            MenuItemAdvTimeMoneyTime.Click, MenuItemAdvTimeMoneyMoney.Click, _
            MenuItemBasicMultiDivMulti.Click, MenuItemBasicMultiDivDiv.Click, _
            MenuItemAdvMultiDivMulti.Click, MenuItemAdvMultiDivDiv.Click
        Dim MenuItem As MenuItem
        Dim SubMenuItem As MenuItem
        Dim MenuCount As Integer
        Dim SubMenuCount As Integer
        Dim Counter As Integer
        Dim SubCounter As Integer
        MenuItem = CType(sender, MenuItem)
        MenuCount = MainMenu.MenuItems.Item(0).MenuItems.Count - 1
        For Counter = 0 To MenuCount
            SubMenuCount = MainMenu.MenuItems.Item(0).MenuItems.Item(Counter).MenuItems.Count - 1
            For SubCounter = 0 To SubMenuCount
                MainMenu.MenuItems.Item(0).MenuItems.Item(Counter).MenuItems.Item(SubCounter).Checked = False
            Next
        Next
        ' This must come before DialogSize, which scans Checked to pick the layout.
        MenuItem.Checked = True
        ' Because Problem is set to nothing initialized the first time called
        If Not mProblem Is Nothing Then
            mProblem.Visible = False
        End If
        SubMenuItem = CType(MenuItem.Parent, MenuItem)
        If SubMenuItem.Text = ADVANCED_MULT_DIV_PROBLEMTYPE Then
            Me.Text = ADVANCED_MULT_DIV_PROBLEMTYPE
            If MenuItem.Text = ADV_MULT_PROBLEMTYPE Then
                mProblem = MultiplicationProblem
            ElseIf MenuItem.Text = ADV_DIV_PROBLEMTYPE Then
                mProblem = DivisionProblem
            End If
        ElseIf SubMenuItem.Text = ADVANCED_ADD_SUB_PROBLEMTYPE Then
            Me.Text = ADVANCED_ADD_SUB_PROBLEMTYPE
            If MenuItem.Text = ADV_ADD_PROBLEMTYPE Then
                mProblem = AdditionProblem
            ElseIf MenuItem.Text = ADV_SUB_PROBLEMTYPE Then
                mProblem = SubtractionProblem
            End If
        ElseIf SubMenuItem.Text = ADVANCED_TIME_MONEY_PROBLEMTYPE Then
            Me.Text = ADVANCED_TIME_MONEY_PROBLEMTYPE
            If MenuItem.Text = ADV_TIME_PROBLEMTYPE Then
                mProblem = TimeProblem
            ElseIf MenuItem.Text = ADV_MONEY_PROBLEMTYPE Then
                mProblem = MoneyProblem
            End If
        ElseIf SubMenuItem.Text = BASIC_ADD_SUB_PROBLEMTYPE Then
            Me.Text = BASIC_ADD_SUB_PROBLEMTYPE
            If MenuItem.Text = BASIC_ADD_PROBLEMTYPE Then
                mProblem = TableAdditionProblem
            ElseIf MenuItem.Text = BASIC_SUB_PROBLEMTYPE Then
                mProblem = TableSubtractionProblem
            End If
        ElseIf SubMenuItem.Text = BASIC_MULT_DIV_PROBLEMTYPE Then
            Me.Text = BASIC_MULT_DIV_PROBLEMTYPE
            If MenuItem.Text = BASIC_MULT_PROBLEMTYPE Then
                mProblem = TableMultiplicationProblem
            ElseIf MenuItem.Text = BASIC_DIV_PROBLEMTYPE Then
                mProblem = TableDivisionProblem
            End If
        End If
        ' If no branch matched, mProblem still holds the previous control, which is simply made
        ' visible again.
        mProblem.Visible = True
        mProblem.Enabled = True
        DialogSize()
        'Log who pressed
        WriteCorrectListBox("Change to: " & MenuItem.Text)
        ' Restart Problem Count
        mProblemNumber = 1
    End Sub
    ''' <summary>
    ''' All ten problem controls share this handler, which reads mProblem rather than sender, so
    ''' only the active control's state counts. Only correct answers are numbered and advance the
    ''' counter: after three correct answers the next one is logged as "4)  ...". Wrong answers are
    ''' logged without a number, and an invalidation that reports neither does nothing.
    ''' </summary>
    Private Sub Problem_Invalidated(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.InvalidateEventArgs) _
                                        Handles MultiplicationProblem.Invalidated, DivisionProblem.Invalidated, _
                                                AdditionProblem.Invalidated, SubtractionProblem.Invalidated, _
                                                MoneyProblem.Invalidated, TimeProblem.Invalidated, _
                                                TableAdditionProblem.Invalidated, TableSubtractionProblem.Invalidated, _
                                                TableMultiplicationProblem.Invalidated, TableDivisionProblem.Invalidated
        If mProblem.IsCorrectAnswer Then
            UserStatsControl.IncrementCorrect()
            WriteCorrectListBox(mProblemNumber & ")  " & mProblem.UsersProblemAndAnswer)
            mProblemNumber += 1
        ElseIf mProblem.IsWrongAnswer Then
            UserStatsControl.IncrementIncorrect()
            WriteIncorrectListBox(mProblem.UsersProblemAndAnswer)
        End If
    End Sub
End Class
