''' <summary>
''' A side navigation panel that localises its labels and tooltips on load, draws separator lines,
''' slides horizontally on or off the left edge, and turns each menu button click into a
''' NavigationSelectionChange event. MoveIn and MoveOut animate the control's Location and record
''' the outcome in MyIsOpen, which IsOpen exposes. The close button only calls MoveIn, so the host
''' must call MoveOut to bring the panel back. The host handles the event and switches views
''' according to the EventResult value inside NavigationEventArgs.
''' </summary>
Public Class UcNavigation
    ''' <summary>
    ''' Every raise passes the clicked button as sender, not this control.
    ''' </summary>
    Public Event NavigationSelectionChange(ByVal sender As Object, ByVal e As NavigationEventArgs) 'Navigation Event

    ''' <summary>
    ''' Hides the panel by stepping its left edge from 1 down to minus its width, six pixels at a
    ''' time. DoEvents lets each step repaint, so the call returns only after the slide finishes.
    ''' </summary>
    Public Sub MoveIn() 'Move Navigation in
        Dim vLeft As Integer
        vLeft = Me.Width * -1
        For i As Integer = 1 To vLeft Step -6
            Me.Location = New Point(i, Me.Location.Y)
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Step -6 rarely lands exactly on -Width. For example, with Width 200 the loop stops at
        ' -197, so this line snaps the panel to -200.
        Me.Left = vLeft
        MyIsOpen = False
    End Sub

    ''' <summary>
    ''' Mirror of MoveIn: slides from -Width up to x = 1 in steps of six.
    ''' </summary>
    Public Sub MoveOut() 'Move Navigation out
        Dim vLeft As Integer
        vLeft = Me.Width * -1
        For i As Integer = vLeft To 1 Step 6               ' Flytta några pixlar i taget
            Me.Location = New Point(i, Me.Location.Y)
            System.Windows.Forms.Application.DoEvents()
        Next
        ' The loop ends short of 1 (for Width 200, its last value is -2), so the final position is
        ' set explicitly.
        Me.Left = 1
        MyIsOpen = True
    End Sub

    ''' <summary>
    ''' Written by MoveIn and MoveOut once their animation ends.
    ''' </summary>
    Private MyIsOpen As Boolean ' Property if Navigation is open
    Public Property IsOpen() As Boolean
        Get
            Return MyIsOpen
        End Get
        Set(ByVal value As Boolean)
            ' Setting the flag does not move the panel, so it can disagree with the real position.
            MyIsOpen = value
        End Set
    End Property

    ''' <summary>
    ''' Text and tooltips are assigned before MyBase.OnLoad, so Load handlers already see translated
    ''' values.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        '---- ToolTip
        'Navigation
        TtNavigation.SetToolTip(ButNavigation, My.Resources.Language.ToolTip_NavigationClose)
        WtbSettings.ToolTipText = My.Resources.Language.ToolTip_Settings
        'Worktime
        WtbWorktime.ToolTipText = My.Resources.Language.ToolTip_Worktime
        WtbMyHolidays.ToolTipText = My.Resources.Language.ToolTip_MyHolidays
        WtbOvertimeAccount.ToolTipText = My.Resources.Language.ToolTip_OvertimeAccount
        WtbPublicHolidays.ToolTipText = My.Resources.Language.ToolTip_PublicHolidays
        WtbWorktimeAnalysis.ToolTipText = My.Resources.Language.ToolTip_WorktimeAnalysis
        'Spesen
        WtbExpenseRecording.ToolTipText = My.Resources.Language.ToolTip_ExpensesRecording
        WtbExpenseRates.ToolTipText = My.Resources.Language.ToolTip_ExpenseRates
        WtbTravelExpenseAnalysis.ToolTipText = My.Resources.Language.ToolTip_TravelExpensesAnalyses
        'Others
        WtbInformationCenter.ToolTipText = My.Resources.Language.ToolTip_InfoCenter
        WtbDataBackup.ToolTipText = My.Resources.Language.ToolTip_DataBackup

        '---- Translation
        'Categories
        LabWorktime.Text = My.Resources.Language.Menu_WorkingHrsAdministration
        LabExpenses.Text = My.Resources.Language.Menu_ExpensesAdministration
        LabOther.Text = My.Resources.Language.Menu_Other

        'Menus 
        'Worktime
        WtbSettings.Text = My.Resources.Language.Menu_Settings & " (F9)"
        WtbWorktime.Text = My.Resources.Language.Menu_Worktime & " (F2)"
        WtbMyHolidays.Text = My.Resources.Language.Menu_MyHolidays
        WtbOvertimeAccount.Text = My.Resources.Language.Menu_OvertimeAccount
        WtbPublicHolidays.Text = My.Resources.Language.Menu_PublicHolidays
        WtbWorktimeAnalysis.Text = My.Resources.Language.Menu_WorkTimeAnalysis
        'Spesen
        WtbExpenseRecording.Text = My.Resources.Language.Menu_ExpenseRecording & " (F3)"
        WtbExpenseRates.Text = My.Resources.Language.Menu_ExpenseRates
        WtbTravelExpenseAnalysis.Text = My.Resources.Language.Menu_TravelExpensesAnalyses
        'Others
        WtbInformationCenter.Text = My.Resources.Language.Menu_InfoCenter
        WtbDataBackup.Text = My.Resources.Language.Menu_Data_Backup & " (F4)"
        MyBase.OnLoad(e)
    End Sub

    Private Sub PanNavigation_Paint(sender As Object, e As PaintEventArgs) Handles PanNavigation.Paint
        Dim grafik As Graphics = e.Graphics

        'Draw border
        Dim myPen As New Pen(SystemColors.ControlDarkDark, 2)

        'Horizontal lines
        grafik.DrawLine(myPen, 8, 4, Me.Width - 8, 4)       'top
        ' These y positions are fixed pixel offsets matched to the designer layout. Each line runs
        ' from x = 8 to Width - 8, so if menu items move or change height, these numbers must
        ' change with them.
        grafik.DrawLine(myPen, 8, 245, Me.Width - 8, 245)   'under Worktime menu
        grafik.DrawLine(myPen, 8, 408, Me.Width - 8, 408)   'under Expense menu
        grafik.DrawLine(myPen, 8, 535, Me.Width - 8, 535)   'under Other menu
        ' The pen is created on every paint and is released here.
        myPen.Dispose()
    End Sub

    'Navigation
    Private Sub ButNavigation_Click(sender As Object, e As EventArgs) Handles ButNavigation.Click
        ' This only hides the panel and raises no navigation event.
        MoveIn()
    End Sub

    'Worktime
    Private Sub WtbWorktime_Click(sender As Object, e As EventArgs) Handles WtbWorktime.Click
        ' Each handler below maps one button to one EventResult value. The host sees only that
        ' value and the sender.
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.Worktime))
    End Sub

    Private Sub WtbMyHolidays_Click(sender As Object, e As EventArgs) Handles WtbMyHolidays.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.MyHolidays))
    End Sub
    Private Sub WtbOvertimeAccount_Click(sender As Object, e As EventArgs) Handles WtbOvertimeAccount.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.OvertimeAccount))
    End Sub

    Private Sub WtbPublicHolidays_Click(sender As Object, e As EventArgs) Handles WtbPublicHolidays.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.PublicHolidays))
    End Sub

    Private Sub WtbWorktimeAnalysis_Click(sender As Object, e As EventArgs) Handles WtbWorktimeAnalysis.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.WorktimeAnalysis))
    End Sub

    'Spesen
    Private Sub WtbExpenseRecording_Click(sender As Object, e As EventArgs) Handles WtbExpenseRecording.Click
        ' The recording button maps to the Expenses value, not a value named after recording.
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.Expenses))
    End Sub

    Private Sub WtbExpenseRates_Click(sender As Object, e As EventArgs) Handles WtbExpenseRates.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.ExpensesRates))
    End Sub

    Private Sub WtbTravelExpenseAnalysis_Click(sender As Object, e As EventArgs) Handles WtbTravelExpenseAnalysis.Click
        ' The analysis button maps to ExpensesAnalyses.
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.ExpensesAnalyses))
    End Sub

    'Others
    Private Sub WtbInformationCenter_Click(sender As Object, e As EventArgs) Handles WtbInformationCenter.Click
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.InfoCenter))
    End Sub

    Private Sub WtbSettings_Click(sender As Object, e As EventArgs) Handles WtbSettings.Click
        ' Settings has its F9 label set under the Worktime menus in OnLoad, but it raises its own
        ' Settings value here.
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.Settings))
    End Sub
    Private Sub WtbDataBackup_Click(sender As Object, e As EventArgs) Handles WtbDataBackup.Click
        ' The F4 hint shown on this button's text belongs to this handler's DataBackup result.
        RaiseEvent NavigationSelectionChange(sender, New NavigationEventArgs(NavigationEventArgs.EventResult.DataBackup))
    End Sub

End Class
