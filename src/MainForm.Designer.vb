Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Friend WithEvents UserStatsControl As UserStatsControl
    Friend WithEvents LogBoxesControl As LogBoxesControl
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemLog As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLogOnOff As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemProblem As System.Windows.Forms.MenuItem
    Friend WithEvents DivisionProblem As AdvancedDivisionProblemControl
    Friend WithEvents MenuItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpContents As System.Windows.Forms.MenuItem
    Private WithEvents MultiplicationProblem As AdvancedMultiplicationProblemControl
    Friend WithEvents CommonButtonsControl As CommonButtonsControl
    Friend WithEvents TableDivisionProblem As TableDivisionProblemControl
    Friend WithEvents MenuItemAdvMultiDiv As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvMultiDivMulti As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvMultiDivDiv As System.Windows.Forms.MenuItem
    Friend WithEvents TableMultiplicationProblem As TableMultiplicationProblemControl
    Friend WithEvents MenuItemAdvAddSub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvAddSubAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvAddSubSub As System.Windows.Forms.MenuItem
    Friend WithEvents TableSubtractionProblem As TableSubtractionProblemControl
    Friend WithEvents AdditionProblem As AdvancedAdditionProblemControl
    Friend WithEvents SubtractionProblem As AdvancedSubtractionProblemControl
    Friend WithEvents MenuItemAdvTimeMoney As System.Windows.Forms.MenuItem
    Friend WithEvents TableAdditionProblem As TableAdditionProblemControl
    Friend WithEvents MenuItemHelpDivider As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvTimeMoneyTime As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAdvTimeMoneyMoney As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBasicMultiDiv As System.Windows.Forms.MenuItem
    Friend WithEvents MoneyProblem As MoneyProblemControl
    Friend WithEvents TimeProblem As TimeProblemControl
    Friend WithEvents DemoControl As DemoControl
    Friend WithEvents MenuItemBasicAddSubAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBasicAddSubSub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBasicMultiDivMulti As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBasicMultiDivDiv As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBasicAddSub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpDemo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicAddSub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvAddSub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvAddSub_Add As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvAddSub_Sub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvTimeMoney As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvTimeMoney_Time As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvTimeMoney_Money As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicMultiDiv As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicMultiDiv_Multi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicMultiDiv_Div As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvMultiDiv As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvMultiDiv_Multi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoAdvMultiDiv_Div As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicAddSub_Add As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoBasicAddSub_Sub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDemoLog As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.MultiplicationProblem = New AdvancedMultiplicationProblemControl()
        Me.UserStatsControl = New UserStatsControl()
        Me.LogBoxesControl = New LogBoxesControl()
        Me.MainMenu = New System.Windows.Forms.MainMenu()
        Me.MenuItemProblem = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicAddSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicAddSubAdd = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicAddSubSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvAddSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvAddSubAdd = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvAddSubSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvTimeMoney = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvTimeMoneyTime = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvTimeMoneyMoney = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicMultiDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicMultiDivMulti = New System.Windows.Forms.MenuItem()
        Me.MenuItemBasicMultiDivDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvMultiDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvMultiDivMulti = New System.Windows.Forms.MenuItem()
        Me.MenuItemAdvMultiDivDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemLog = New System.Windows.Forms.MenuItem()
        Me.MenuItemLogOnOff = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelp = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelpContents = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelpDemo = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicAddSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicAddSub_Add = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicAddSub_Sub = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvAddSub = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvAddSub_Add = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvAddSub_Sub = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvTimeMoney = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvTimeMoney_Time = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvTimeMoney_Money = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicMultiDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicMultiDiv_Multi = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoBasicMultiDiv_Div = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvMultiDiv = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvMultiDiv_Multi = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoAdvMultiDiv_Div = New System.Windows.Forms.MenuItem()
        Me.MenuItemDemoLog = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelpDivider = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelpAbout = New System.Windows.Forms.MenuItem()
        Me.DivisionProblem = New AdvancedDivisionProblemControl()
        Me.CommonButtonsControl = New CommonButtonsControl()
        Me.AdditionProblem = New AdvancedAdditionProblemControl()
        Me.SubtractionProblem = New AdvancedSubtractionProblemControl()
        Me.MoneyProblem = New MoneyProblemControl()
        Me.TimeProblem = New TimeProblemControl()
        Me.DemoControl = New DemoControl()
        Me.TableAdditionProblem = New TableAdditionProblemControl()
        Me.TableSubtractionProblem = New TableSubtractionProblemControl()
        Me.TableMultiplicationProblem = New TableMultiplicationProblemControl()
        Me.TableDivisionProblem = New TableDivisionProblemControl()
        Me.SuspendLayout()
        '
        'MultiplicationProblem
        '
        Me.MultiplicationProblem.Enabled = True
        Me.MultiplicationProblem.Visible = False
        Me.MultiplicationProblem.Location = New System.Drawing.Point(192, 0)
        Me.MultiplicationProblem.Name = "MultiplicationProblem"
        Me.MultiplicationProblem.ResultStatusText = ""
        Me.MultiplicationProblem.Size = New System.Drawing.Size(368, 336)
        Me.MultiplicationProblem.TabIndex = 0
        '
        'UserStatsControl
        '
        Me.UserStatsControl.Location = New System.Drawing.Point(8, 32)
        Me.UserStatsControl.Name = "UserStatsControl"
        Me.UserStatsControl.Size = New System.Drawing.Size(176, 144)
        Me.UserStatsControl.TabIndex = 0
        Me.UserStatsControl.TabStop = False
        '
        'LogBoxesControl
        '
        Me.LogBoxesControl.Horizontal = False
        Me.LogBoxesControl.Location = New System.Drawing.Point(710, -8)
        Me.LogBoxesControl.Name = "LogBoxesControl"
        Me.LogBoxesControl.Size = New System.Drawing.Size(432, 408)
        Me.LogBoxesControl.TabIndex = 0
        Me.LogBoxesControl.TabStop = False
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemProblem, Me.MenuItemLog, Me.MenuItemHelp})
        '
        'MenuItemProblem
        '
        Me.MenuItemProblem.Index = 0
        Me.MenuItemProblem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemBasicAddSub, Me.MenuItemAdvAddSub, Me.MenuItemAdvTimeMoney, Me.MenuItemBasicMultiDiv, Me.MenuItemAdvMultiDiv})
        Me.MenuItemProblem.Text = "&Problem Type"
        '
        'MenuItemBasicAddSub
        '
        Me.MenuItemBasicAddSub.Index = 0
        Me.MenuItemBasicAddSub.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemBasicAddSubAdd, Me.MenuItemBasicAddSubSub})
        Me.MenuItemBasicAddSub.Text = "Basic Addition/Subtraction Tables"
        '
        'MenuItemBasicAddSubAdd
        '
        Me.MenuItemBasicAddSubAdd.Index = 0
        Me.MenuItemBasicAddSubAdd.Text = "Basic Addition"
        '
        'MenuItemBasicAddSubSub
        '
        Me.MenuItemBasicAddSubSub.Index = 1
        Me.MenuItemBasicAddSubSub.Text = "Basic Subtraction"
        '
        'MenuItemAdvAddSub
        '
        Me.MenuItemAdvAddSub.Index = 1
        Me.MenuItemAdvAddSub.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAdvAddSubAdd, Me.MenuItemAdvAddSubSub})
        Me.MenuItemAdvAddSub.Text = "Advanced Addition/Subtraction"
        '
        'MenuItemAdvAddSubAdd
        '
        Me.MenuItemAdvAddSubAdd.Index = 0
        Me.MenuItemAdvAddSubAdd.Text = "Advanced Addition"
        '
        'MenuItemAdvAddSubSub
        '
        Me.MenuItemAdvAddSubSub.Index = 1
        Me.MenuItemAdvAddSubSub.Text = "Advanced Subtraction"
        '
        'MenuItemAdvTimeMoney
        '
        Me.MenuItemAdvTimeMoney.Index = 2
        Me.MenuItemAdvTimeMoney.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAdvTimeMoneyTime, Me.MenuItemAdvTimeMoneyMoney})
        Me.MenuItemAdvTimeMoney.Text = "Advanced Time/Money"
        '
        'MenuItemAdvTimeMoneyTime
        '
        Me.MenuItemAdvTimeMoneyTime.Index = 0
        Me.MenuItemAdvTimeMoneyTime.Text = "Advanced Time"
        '
        'MenuItemAdvTimeMoneyMoney
        '
        Me.MenuItemAdvTimeMoneyMoney.Index = 1
        Me.MenuItemAdvTimeMoneyMoney.Text = "Advanced Money"
        '
        'MenuItemBasicMultiDiv
        '
        Me.MenuItemBasicMultiDiv.Index = 3
        Me.MenuItemBasicMultiDiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemBasicMultiDivMulti, Me.MenuItemBasicMultiDivDiv})
        Me.MenuItemBasicMultiDiv.Text = "Basic Multiplication/Division Tables"
        '
        'MenuItemBasicMultiDivMulti
        '
        Me.MenuItemBasicMultiDivMulti.Index = 0
        Me.MenuItemBasicMultiDivMulti.Text = "Basic Multiplication"
        '
        'MenuItemBasicMultiDivDiv
        '
        Me.MenuItemBasicMultiDivDiv.Index = 1
        Me.MenuItemBasicMultiDivDiv.Text = "Basic Division"
        '
        'MenuItemAdvMultiDiv
        '
        Me.MenuItemAdvMultiDiv.Index = 4
        Me.MenuItemAdvMultiDiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAdvMultiDivMulti, Me.MenuItemAdvMultiDivDiv})
        Me.MenuItemAdvMultiDiv.Text = "Advanced Multiplication/Division"
        '
        'MenuItemAdvMultiDivMulti
        '
        Me.MenuItemAdvMultiDivMulti.Index = 0
        Me.MenuItemAdvMultiDivMulti.Text = "Advanced Multiplication"
        '
        'MenuItemAdvMultiDivDiv
        '
        Me.MenuItemAdvMultiDivDiv.Index = 1
        Me.MenuItemAdvMultiDivDiv.Text = "Advanced Division"
        '
        'MenuItemLog
        '
        Me.MenuItemLog.Index = 1
        Me.MenuItemLog.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemLogOnOff})
        Me.MenuItemLog.Text = "&Log"
        '
        'MenuItemLogOnOff
        '
        Me.MenuItemLogOnOff.Index = 0
        Me.MenuItemLogOnOff.Text = "&Off"
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.Index = 2
        Me.MenuItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemHelpContents, Me.MenuItemHelpDemo, Me.MenuItemHelpDivider, Me.MenuItemHelpAbout})
        Me.MenuItemHelp.Text = "&Help"
        '
        'MenuItemHelpContents
        '
        Me.MenuItemHelpContents.Index = 0
        Me.MenuItemHelpContents.Text = "&Contents"
        '
        'MenuItemHelpDemo
        '
        Me.MenuItemHelpDemo.Index = 1
        Me.MenuItemHelpDemo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoBasicAddSub, Me.MenuItemDemoAdvAddSub, Me.MenuItemDemoAdvTimeMoney, Me.MenuItemDemoBasicMultiDiv, Me.MenuItemDemoAdvMultiDiv, Me.MenuItemDemoLog})
        Me.MenuItemHelpDemo.Text = "Demo (WMV Format)"
        '
        'MenuItemDemoBasicAddSub
        '
        Me.MenuItemDemoBasicAddSub.Index = 0
        Me.MenuItemDemoBasicAddSub.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoBasicAddSub_Add, Me.MenuItemDemoBasicAddSub_Sub})
        Me.MenuItemDemoBasicAddSub.Text = "Basic Addition/Subtraction Tables"
        '
        'MenuItemDemoBasicAddSub_Add
        '
        Me.MenuItemDemoBasicAddSub_Add.Index = 0
        Me.MenuItemDemoBasicAddSub_Add.Text = "Basic Addition"
        '
        'MenuItemDemoBasicAddSub_Sub
        '
        Me.MenuItemDemoBasicAddSub_Sub.Index = 1
        Me.MenuItemDemoBasicAddSub_Sub.Text = "Basic Subtraction"
        '
        'MenuItemDemoAdvAddSub
        '
        Me.MenuItemDemoAdvAddSub.Index = 1
        Me.MenuItemDemoAdvAddSub.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoAdvAddSub_Add, Me.MenuItemDemoAdvAddSub_Sub})
        Me.MenuItemDemoAdvAddSub.Text = "Advanced Addition/Subtraction"
        '
        'MenuItemDemoAdvAddSub_Add
        '
        Me.MenuItemDemoAdvAddSub_Add.Index = 0
        Me.MenuItemDemoAdvAddSub_Add.Text = "Advanced Addition"
        '
        'MenuItemDemoAdvAddSub_Sub
        '
        Me.MenuItemDemoAdvAddSub_Sub.Index = 1
        Me.MenuItemDemoAdvAddSub_Sub.Text = "Advanced Subtraction"
        '
        'MenuItemDemoAdvTimeMoney
        '
        Me.MenuItemDemoAdvTimeMoney.Index = 2
        Me.MenuItemDemoAdvTimeMoney.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoAdvTimeMoney_Time, Me.MenuItemDemoAdvTimeMoney_Money})
        Me.MenuItemDemoAdvTimeMoney.Text = "Advanced Time/Money"
        '
        'MenuItemDemoAdvTimeMoney_Time
        '
        Me.MenuItemDemoAdvTimeMoney_Time.Index = 0
        Me.MenuItemDemoAdvTimeMoney_Time.Text = "Advanced Time"
        '
        'MenuItemDemoAdvTimeMoney_Money
        '
        Me.MenuItemDemoAdvTimeMoney_Money.Index = 1
        Me.MenuItemDemoAdvTimeMoney_Money.Text = "Advanced Money"
        '
        'MenuItemDemoBasicMultiDiv
        '
        Me.MenuItemDemoBasicMultiDiv.Index = 3
        Me.MenuItemDemoBasicMultiDiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoBasicMultiDiv_Multi, Me.MenuItemDemoBasicMultiDiv_Div})
        Me.MenuItemDemoBasicMultiDiv.Text = "Basic Multiplication/Division Tables"
        '
        'MenuItemDemoBasicMultiDiv_Multi
        '
        Me.MenuItemDemoBasicMultiDiv_Multi.Index = 0
        Me.MenuItemDemoBasicMultiDiv_Multi.Text = "Basic Multiplication"
        '
        'MenuItemDemoBasicMultiDiv_Div
        '
        Me.MenuItemDemoBasicMultiDiv_Div.Index = 1
        Me.MenuItemDemoBasicMultiDiv_Div.Text = "Basic Division"
        '
        'MenuItemDemoAdvMultiDiv
        '
        Me.MenuItemDemoAdvMultiDiv.Index = 4
        Me.MenuItemDemoAdvMultiDiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDemoAdvMultiDiv_Multi, Me.MenuItemDemoAdvMultiDiv_Div})
        Me.MenuItemDemoAdvMultiDiv.Text = "Advanced Multiplication/Division"
        '
        'MenuItemDemoAdvMultiDiv_Multi
        '
        Me.MenuItemDemoAdvMultiDiv_Multi.Index = 0
        Me.MenuItemDemoAdvMultiDiv_Multi.Text = "Advanced Multiplication"
        '
        'MenuItemDemoAdvMultiDiv_Div
        '
        Me.MenuItemDemoAdvMultiDiv_Div.Index = 1
        Me.MenuItemDemoAdvMultiDiv_Div.Text = "Advanced Division"
        '
        'MenuItemDemoLog
        '
        Me.MenuItemDemoLog.Index = 5
        Me.MenuItemDemoLog.Text = "Log"
        '
        'MenuItemHelpDivider
        '
        Me.MenuItemHelpDivider.Index = 2
        Me.MenuItemHelpDivider.Text = "-"
        '
        'MenuItemHelpAbout
        '
        Me.MenuItemHelpAbout.Index = 3
        Me.MenuItemHelpAbout.Text = "&About"
        '
        'DivisionProblem
        '
        Me.DivisionProblem.Enabled = True
        Me.DivisionProblem.Visible = False
        Me.DivisionProblem.Location = New System.Drawing.Point(192, 0)
        Me.DivisionProblem.Name = "DivisionProblem"
        Me.DivisionProblem.ResultStatusText = ""
        Me.DivisionProblem.Size = New System.Drawing.Size(368, 336)
        Me.DivisionProblem.TabIndex = 2
        '
        'CommonButtonsControl
        '
        Me.CommonButtonsControl._Enabled = True
        Me.CommonButtonsControl.Location = New System.Drawing.Point(0, 272)
        Me.CommonButtonsControl.Name = "CommonButtonsControl"
        Me.CommonButtonsControl.Size = New System.Drawing.Size(264, 64)
        Me.CommonButtonsControl.TabIndex = 3
        Me.CommonButtonsControl.Time = "Time 000:00:40"
        '
        'AdditionProblem
        '
        Me.AdditionProblem.Enabled = True
        Me.AdditionProblem.Visible = False
        Me.AdditionProblem.Location = New System.Drawing.Point(192, 0)
        Me.AdditionProblem.Name = "AdditionProblem"
        Me.AdditionProblem.ResultStatusText = ""
        Me.AdditionProblem.Size = New System.Drawing.Size(368, 336)
        Me.AdditionProblem.TabIndex = 7
        '
        'SubtractionProblem
        '
        Me.SubtractionProblem.Enabled = True
        Me.SubtractionProblem.Visible = False
        Me.SubtractionProblem.Location = New System.Drawing.Point(192, 0)
        Me.SubtractionProblem.Name = "SubtractionProblem"
        Me.SubtractionProblem.ResultStatusText = ""
        Me.SubtractionProblem.Size = New System.Drawing.Size(368, 336)
        Me.SubtractionProblem.TabIndex = 8
        '
        'MoneyProblem
        '
        Me.MoneyProblem.Enabled = True
        Me.MoneyProblem.Visible = False
        Me.MoneyProblem.Location = New System.Drawing.Point(192, 0)
        Me.MoneyProblem.Name = "MoneyProblem"
        Me.MoneyProblem.ResultStatusText = ""
        Me.MoneyProblem.Size = New System.Drawing.Size(520, 336)
        Me.MoneyProblem.TabIndex = 2
        '
        'TimeProblem
        '
        Me.TimeProblem.Enabled = True
        Me.TimeProblem.Visible = False
        Me.TimeProblem.Location = New System.Drawing.Point(192, 0)
        Me.TimeProblem.Name = "TimeProblem"
        Me.TimeProblem.ResultStatusText = ""
        Me.TimeProblem.Size = New System.Drawing.Size(368, 336)
        Me.TimeProblem.TabIndex = 0
        '
        'DemoControl
        '
        Me.DemoControl.Location = New System.Drawing.Point(0, 176)
        Me.DemoControl.MainTextColor = System.Drawing.Color.Gold
        Me.DemoControl.MainTextFlashRate = 1000
        Me.DemoControl.MainTextValue = "Demo Version"
        Me.DemoControl.Name = "DemoControl"
        Me.DemoControl.Size = New System.Drawing.Size(200, 64)
        Me.DemoControl.TabIndex = 2
        Me.DemoControl.Visible = False
        Me.DemoControl.WebAddress = "http://www.flashcardmaker.example"
        Me.DemoControl.WebTextLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DemoControl.WebTextValue = "Go to www.flashcardmaker.example"
        Me.DemoControl.WebTextVisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'TableAdditionProblem
        '
        Me.TableAdditionProblem.Enabled = True
        Me.TableAdditionProblem.Visible = False
        Me.TableAdditionProblem.Location = New System.Drawing.Point(192, 0)
        Me.TableAdditionProblem.Name = "TableAdditionProblem"
        Me.TableAdditionProblem.ResultStatusText = ""
        Me.TableAdditionProblem.Size = New System.Drawing.Size(368, 336)
        Me.TableAdditionProblem.TabIndex = 11
        '
        'TableSubtractionProblem
        '
        Me.TableSubtractionProblem.Enabled = True
        Me.TableSubtractionProblem.Visible = False
        Me.TableSubtractionProblem.Location = New System.Drawing.Point(192, 0)
        Me.TableSubtractionProblem.Name = "TableSubtractionProblem"
        Me.TableSubtractionProblem.ResultStatusText = ""
        Me.TableSubtractionProblem.Size = New System.Drawing.Size(368, 336)
        Me.TableSubtractionProblem.TabIndex = 12
        '
        'TableMultiplicationProblem
        '
        Me.TableMultiplicationProblem.Enabled = True
        Me.TableMultiplicationProblem.Visible = False
        Me.TableMultiplicationProblem.Location = New System.Drawing.Point(192, 0)
        Me.TableMultiplicationProblem.Name = "TableMultiplicationProblem"
        Me.TableMultiplicationProblem.ResultStatusText = ""
        Me.TableMultiplicationProblem.Size = New System.Drawing.Size(368, 336)
        Me.TableMultiplicationProblem.TabIndex = 13
        '
        'TableDivisionProblem
        '
        Me.TableDivisionProblem.Enabled = True
        Me.TableDivisionProblem.Visible = False
        Me.TableDivisionProblem.Location = New System.Drawing.Point(192, 0)
        Me.TableDivisionProblem.Name = "TableDivisionProblem"
        Me.TableDivisionProblem.ResultStatusText = ""
        Me.TableDivisionProblem.Size = New System.Drawing.Size(368, 336)
        Me.TableDivisionProblem.TabIndex = 14
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(917, 391)
        Me.Controls.Add(Me.TableDivisionProblem)
        Me.Controls.Add(Me.TableMultiplicationProblem)
        Me.Controls.Add(Me.TableSubtractionProblem)
        Me.Controls.Add(Me.TableAdditionProblem)
        Me.Controls.Add(Me.DemoControl)
        Me.Controls.Add(Me.TimeProblem)
        Me.Controls.Add(Me.CommonButtonsControl)
        Me.Controls.Add(Me.UserStatsControl)
        Me.Controls.Add(Me.LogBoxesControl)
        Me.Controls.Add(Me.DivisionProblem)
        Me.Controls.Add(Me.MoneyProblem)
        Me.Controls.Add(Me.AdditionProblem)
        Me.Controls.Add(Me.SubtractionProblem)
        Me.Controls.Add(Me.MultiplicationProblem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelreNo's Math Flashcard Program"
        Me.ResumeLayout(False)

    End Sub
End Class
