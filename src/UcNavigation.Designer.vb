<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcNavigation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TtNavigation = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanNavigation = New System.Windows.Forms.Panel()
        Me.WtbDataBackup = New Wt3_Button.WorktimeButton()
        Me.WtbInformationCenter = New Wt3_Button.WorktimeButton()
        Me.LabOther = New System.Windows.Forms.Label()
        Me.WtbTravelExpenseAnalysis = New Wt3_Button.WorktimeButton()
        Me.WtbExpenseRates = New Wt3_Button.WorktimeButton()
        Me.WtbExpenseRecording = New Wt3_Button.WorktimeButton()
        Me.LabExpenses = New System.Windows.Forms.Label()
        Me.WtbWorktimeAnalysis = New Wt3_Button.WorktimeButton()
        Me.WtbMyHolidays = New Wt3_Button.WorktimeButton()
        Me.WtbOvertimeAccount = New Wt3_Button.WorktimeButton()
        Me.WtbPublicHolidays = New Wt3_Button.WorktimeButton()
        Me.WtbWorktime = New Wt3_Button.WorktimeButton()
        Me.LabWorktime = New System.Windows.Forms.Label()
        Me.ButNavigation = New System.Windows.Forms.Button()
        Me.WtbSettings = New Wt3_Button.WorktimeButton()
        Me.PanNavigation.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanNavigation
        '
        Me.PanNavigation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanNavigation.AutoScroll = True
        Me.PanNavigation.Controls.Add(Me.WtbDataBackup)
        Me.PanNavigation.Controls.Add(Me.WtbInformationCenter)
        Me.PanNavigation.Controls.Add(Me.LabOther)
        Me.PanNavigation.Controls.Add(Me.WtbTravelExpenseAnalysis)
        Me.PanNavigation.Controls.Add(Me.WtbExpenseRates)
        Me.PanNavigation.Controls.Add(Me.WtbExpenseRecording)
        Me.PanNavigation.Controls.Add(Me.LabExpenses)
        Me.PanNavigation.Controls.Add(Me.WtbWorktimeAnalysis)
        Me.PanNavigation.Controls.Add(Me.WtbMyHolidays)
        Me.PanNavigation.Controls.Add(Me.WtbOvertimeAccount)
        Me.PanNavigation.Controls.Add(Me.WtbPublicHolidays)
        Me.PanNavigation.Controls.Add(Me.WtbWorktime)
        Me.PanNavigation.Controls.Add(Me.LabWorktime)
        Me.PanNavigation.Location = New System.Drawing.Point(0, 43)
        Me.PanNavigation.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.PanNavigation.Name = "PanNavigation"
        Me.PanNavigation.Size = New System.Drawing.Size(250, 609)
        Me.PanNavigation.TabIndex = 1
        '
        'WtbDataBackup
        '
        Me.WtbDataBackup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbDataBackup.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbDataBackup.BorderColor = System.Drawing.Color.Silver
        Me.WtbDataBackup.BorderSize = 0
        Me.WtbDataBackup.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbDataBackup.FlatAppearance.BorderSize = 0
        Me.WtbDataBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbDataBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbDataBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbDataBackup.Image = My.Resources.Resources.backup2_icon
        Me.WtbDataBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbDataBackup.Location = New System.Drawing.Point(5, 486)
        Me.WtbDataBackup.Margin = New System.Windows.Forms.Padding(5, 5, 5, 3)
        Me.WtbDataBackup.Name = "WtbDataBackup"
        Me.WtbDataBackup.Size = New System.Drawing.Size(240, 35)
        Me.WtbDataBackup.TabIndex = 12
        Me.WtbDataBackup.Text = "WtbDataBackup"
        Me.WtbDataBackup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbDataBackup.ToolTipText = Nothing
        Me.WtbDataBackup.UseVisualStyleBackColor = False
        '
        'WtbInformationCenter
        '
        Me.WtbInformationCenter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbInformationCenter.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbInformationCenter.BorderColor = System.Drawing.Color.Silver
        Me.WtbInformationCenter.BorderSize = 0
        Me.WtbInformationCenter.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbInformationCenter.FlatAppearance.BorderSize = 0
        Me.WtbInformationCenter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbInformationCenter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbInformationCenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbInformationCenter.Image = My.Resources.Resources.infocenter_icon
        Me.WtbInformationCenter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbInformationCenter.Location = New System.Drawing.Point(5, 444)
        Me.WtbInformationCenter.Margin = New System.Windows.Forms.Padding(5, 5, 5, 2)
        Me.WtbInformationCenter.Name = "WtbInformationCenter"
        Me.WtbInformationCenter.Size = New System.Drawing.Size(240, 35)
        Me.WtbInformationCenter.TabIndex = 11
        Me.WtbInformationCenter.Text = "WtbInformationCenter"
        Me.WtbInformationCenter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbInformationCenter.ToolTipText = Nothing
        Me.WtbInformationCenter.UseVisualStyleBackColor = False
        '
        'LabOther
        '
        Me.LabOther.AutoSize = True
        Me.LabOther.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabOther.Location = New System.Drawing.Point(10, 414)
        Me.LabOther.Margin = New System.Windows.Forms.Padding(10, 10, 5, 5)
        Me.LabOther.Name = "LabOther"
        Me.LabOther.Size = New System.Drawing.Size(76, 20)
        Me.LabOther.TabIndex = 10
        Me.LabOther.Text = "LabOther"
        '
        'WtbTravelExpenseAnalysis
        '
        Me.WtbTravelExpenseAnalysis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbTravelExpenseAnalysis.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbTravelExpenseAnalysis.BorderColor = System.Drawing.Color.Silver
        Me.WtbTravelExpenseAnalysis.BorderSize = 0
        Me.WtbTravelExpenseAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbTravelExpenseAnalysis.FlatAppearance.BorderSize = 0
        Me.WtbTravelExpenseAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbTravelExpenseAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbTravelExpenseAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbTravelExpenseAnalysis.Image = My.Resources.Resources.worktimeanalysis_icon
        Me.WtbTravelExpenseAnalysis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbTravelExpenseAnalysis.Location = New System.Drawing.Point(5, 359)
        Me.WtbTravelExpenseAnalysis.Margin = New System.Windows.Forms.Padding(5, 2, 5, 10)
        Me.WtbTravelExpenseAnalysis.Name = "WtbTravelExpenseAnalysis"
        Me.WtbTravelExpenseAnalysis.Size = New System.Drawing.Size(240, 35)
        Me.WtbTravelExpenseAnalysis.TabIndex = 9
        Me.WtbTravelExpenseAnalysis.Text = "WtbTravelExpenseAnalysis"
        Me.WtbTravelExpenseAnalysis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbTravelExpenseAnalysis.ToolTipText = Nothing
        Me.WtbTravelExpenseAnalysis.UseVisualStyleBackColor = False
        '
        'WtbExpenseRates
        '
        Me.WtbExpenseRates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbExpenseRates.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbExpenseRates.BorderColor = System.Drawing.Color.Silver
        Me.WtbExpenseRates.BorderSize = 0
        Me.WtbExpenseRates.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbExpenseRates.FlatAppearance.BorderSize = 0
        Me.WtbExpenseRates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbExpenseRates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbExpenseRates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbExpenseRates.Image = My.Resources.Resources.expenserrates_icon
        Me.WtbExpenseRates.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbExpenseRates.Location = New System.Drawing.Point(5, 320)
        Me.WtbExpenseRates.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.WtbExpenseRates.Name = "WtbExpenseRates"
        Me.WtbExpenseRates.Size = New System.Drawing.Size(240, 35)
        Me.WtbExpenseRates.TabIndex = 8
        Me.WtbExpenseRates.Text = "WtbExpenseRates"
        Me.WtbExpenseRates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbExpenseRates.ToolTipText = Nothing
        Me.WtbExpenseRates.UseVisualStyleBackColor = False
        '
        'WtbExpenseRecording
        '
        Me.WtbExpenseRecording.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbExpenseRecording.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbExpenseRecording.BorderColor = System.Drawing.Color.Silver
        Me.WtbExpenseRecording.BorderSize = 0
        Me.WtbExpenseRecording.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbExpenseRecording.FlatAppearance.BorderSize = 0
        Me.WtbExpenseRecording.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbExpenseRecording.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbExpenseRecording.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbExpenseRecording.Image = My.Resources.Resources.expenses_icon
        Me.WtbExpenseRecording.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbExpenseRecording.Location = New System.Drawing.Point(5, 281)
        Me.WtbExpenseRecording.Margin = New System.Windows.Forms.Padding(5, 5, 5, 2)
        Me.WtbExpenseRecording.Name = "WtbExpenseRecording"
        Me.WtbExpenseRecording.Size = New System.Drawing.Size(240, 35)
        Me.WtbExpenseRecording.TabIndex = 7
        Me.WtbExpenseRecording.Text = "WtbExpenseRecording"
        Me.WtbExpenseRecording.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbExpenseRecording.ToolTipText = Nothing
        Me.WtbExpenseRecording.UseVisualStyleBackColor = False
        '
        'LabExpenses
        '
        Me.LabExpenses.AutoSize = True
        Me.LabExpenses.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabExpenses.Location = New System.Drawing.Point(10, 251)
        Me.LabExpenses.Margin = New System.Windows.Forms.Padding(10, 10, 5, 5)
        Me.LabExpenses.Name = "LabExpenses"
        Me.LabExpenses.Size = New System.Drawing.Size(106, 20)
        Me.LabExpenses.TabIndex = 6
        Me.LabExpenses.Text = "LabExpenses"
        '
        'WtbWorktimeAnalysis
        '
        Me.WtbWorktimeAnalysis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbWorktimeAnalysis.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbWorktimeAnalysis.BorderColor = System.Drawing.Color.Silver
        Me.WtbWorktimeAnalysis.BorderSize = 0
        Me.WtbWorktimeAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbWorktimeAnalysis.FlatAppearance.BorderSize = 0
        Me.WtbWorktimeAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbWorktimeAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbWorktimeAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbWorktimeAnalysis.Image = My.Resources.Resources.worktimeanalysis_icon
        Me.WtbWorktimeAnalysis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbWorktimeAnalysis.Location = New System.Drawing.Point(5, 196)
        Me.WtbWorktimeAnalysis.Margin = New System.Windows.Forms.Padding(5, 2, 5, 10)
        Me.WtbWorktimeAnalysis.Name = "WtbWorktimeAnalysis"
        Me.WtbWorktimeAnalysis.Size = New System.Drawing.Size(240, 35)
        Me.WtbWorktimeAnalysis.TabIndex = 5
        Me.WtbWorktimeAnalysis.Text = "WtbWorktimeAnalysis"
        Me.WtbWorktimeAnalysis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbWorktimeAnalysis.ToolTipText = Nothing
        Me.WtbWorktimeAnalysis.UseVisualStyleBackColor = False
        '
        'WtbMyHolidays
        '
        Me.WtbMyHolidays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbMyHolidays.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbMyHolidays.BorderColor = System.Drawing.Color.Silver
        Me.WtbMyHolidays.BorderSize = 0
        Me.WtbMyHolidays.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbMyHolidays.FlatAppearance.BorderSize = 0
        Me.WtbMyHolidays.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbMyHolidays.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbMyHolidays.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbMyHolidays.Image = My.Resources.Resources.holiday_icon
        Me.WtbMyHolidays.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbMyHolidays.Location = New System.Drawing.Point(5, 118)
        Me.WtbMyHolidays.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.WtbMyHolidays.Name = "WtbMyHolidays"
        Me.WtbMyHolidays.Size = New System.Drawing.Size(240, 35)
        Me.WtbMyHolidays.TabIndex = 3
        Me.WtbMyHolidays.Text = "WtbMyHolidays"
        Me.WtbMyHolidays.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbMyHolidays.ToolTipText = Nothing
        Me.WtbMyHolidays.UseVisualStyleBackColor = False
        '
        'WtbOvertimeAccount
        '
        Me.WtbOvertimeAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbOvertimeAccount.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbOvertimeAccount.BorderColor = System.Drawing.Color.Silver
        Me.WtbOvertimeAccount.BorderSize = 0
        Me.WtbOvertimeAccount.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbOvertimeAccount.FlatAppearance.BorderSize = 0
        Me.WtbOvertimeAccount.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbOvertimeAccount.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbOvertimeAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbOvertimeAccount.Image = My.Resources.Resources.overtime_icon
        Me.WtbOvertimeAccount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbOvertimeAccount.Location = New System.Drawing.Point(5, 79)
        Me.WtbOvertimeAccount.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.WtbOvertimeAccount.Name = "WtbOvertimeAccount"
        Me.WtbOvertimeAccount.Size = New System.Drawing.Size(240, 35)
        Me.WtbOvertimeAccount.TabIndex = 2
        Me.WtbOvertimeAccount.Text = "WtbOvertimeAccount"
        Me.WtbOvertimeAccount.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbOvertimeAccount.ToolTipText = Nothing
        Me.WtbOvertimeAccount.UseVisualStyleBackColor = False
        '
        'WtbPublicHolidays
        '
        Me.WtbPublicHolidays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbPublicHolidays.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPublicHolidays.BorderColor = System.Drawing.Color.Silver
        Me.WtbPublicHolidays.BorderSize = 0
        Me.WtbPublicHolidays.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPublicHolidays.FlatAppearance.BorderSize = 0
        Me.WtbPublicHolidays.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPublicHolidays.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPublicHolidays.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPublicHolidays.Image = My.Resources.Resources.publicholiday_icon
        Me.WtbPublicHolidays.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbPublicHolidays.Location = New System.Drawing.Point(5, 157)
        Me.WtbPublicHolidays.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.WtbPublicHolidays.Name = "WtbPublicHolidays"
        Me.WtbPublicHolidays.Size = New System.Drawing.Size(240, 35)
        Me.WtbPublicHolidays.TabIndex = 4
        Me.WtbPublicHolidays.Text = "WtbPublicHolidays"
        Me.WtbPublicHolidays.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbPublicHolidays.ToolTipText = Nothing
        Me.WtbPublicHolidays.UseVisualStyleBackColor = False
        '
        'WtbWorktime
        '
        Me.WtbWorktime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbWorktime.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbWorktime.BorderColor = System.Drawing.Color.Silver
        Me.WtbWorktime.BorderSize = 0
        Me.WtbWorktime.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbWorktime.FlatAppearance.BorderSize = 0
        Me.WtbWorktime.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbWorktime.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbWorktime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbWorktime.Image = My.Resources.Resources.worktime_icon
        Me.WtbWorktime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbWorktime.Location = New System.Drawing.Point(5, 40)
        Me.WtbWorktime.Margin = New System.Windows.Forms.Padding(5, 5, 5, 2)
        Me.WtbWorktime.Name = "WtbWorktime"
        Me.WtbWorktime.Size = New System.Drawing.Size(240, 35)
        Me.WtbWorktime.TabIndex = 1
        Me.WtbWorktime.Text = "WtbWorktime"
        Me.WtbWorktime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbWorktime.ToolTipText = Nothing
        Me.WtbWorktime.UseVisualStyleBackColor = False
        '
        'LabWorktime
        '
        Me.LabWorktime.AutoSize = True
        Me.LabWorktime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabWorktime.Location = New System.Drawing.Point(10, 10)
        Me.LabWorktime.Margin = New System.Windows.Forms.Padding(10, 10, 5, 5)
        Me.LabWorktime.Name = "LabWorktime"
        Me.LabWorktime.Size = New System.Drawing.Size(103, 20)
        Me.LabWorktime.TabIndex = 0
        Me.LabWorktime.Text = "LabWorktime"
        '
        'ButNavigation
        '
        Me.ButNavigation.BackgroundImage = My.Resources.Resources.menue_icon
        Me.ButNavigation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButNavigation.FlatAppearance.BorderSize = 0
        Me.ButNavigation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButNavigation.Location = New System.Drawing.Point(0, 0)
        Me.ButNavigation.Margin = New System.Windows.Forms.Padding(0)
        Me.ButNavigation.Name = "ButNavigation"
        Me.ButNavigation.Size = New System.Drawing.Size(40, 40)
        Me.ButNavigation.TabIndex = 0
        Me.ButNavigation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButNavigation.UseVisualStyleBackColor = True
        '
        'WtbSettings
        '
        Me.WtbSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSettings.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSettings.BorderColor = System.Drawing.Color.Silver
        Me.WtbSettings.BorderSize = 0
        Me.WtbSettings.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSettings.FlatAppearance.BorderSize = 0
        Me.WtbSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSettings.Image = My.Resources.Resources.settings_icon
        Me.WtbSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbSettings.Location = New System.Drawing.Point(5, 660)
        Me.WtbSettings.Margin = New System.Windows.Forms.Padding(5)
        Me.WtbSettings.Name = "WtbSettings"
        Me.WtbSettings.Size = New System.Drawing.Size(240, 35)
        Me.WtbSettings.TabIndex = 2
        Me.WtbSettings.Text = "WtbSettings"
        Me.WtbSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.WtbSettings.ToolTipText = Nothing
        Me.WtbSettings.UseVisualStyleBackColor = False
        '
        'UcNavigation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Controls.Add(Me.PanNavigation)
        Me.Controls.Add(Me.WtbSettings)
        Me.Controls.Add(Me.ButNavigation)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcNavigation"
        Me.Size = New System.Drawing.Size(250, 700)
        Me.PanNavigation.ResumeLayout(False)
        Me.PanNavigation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButNavigation As System.Windows.Forms.Button
    Friend WithEvents TtNavigation As System.Windows.Forms.ToolTip
    Friend WithEvents PanNavigation As Panel
    Friend WithEvents LabWorktime As Label
    Friend WithEvents LabExpenses As Label
    Friend WithEvents LabOther As Label
    Friend WithEvents WtbWorktime As Wt3_Button.WorktimeButton
    Friend WithEvents WtbOvertimeAccount As Wt3_Button.WorktimeButton
    Friend WithEvents WtbMyHolidays As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPublicHolidays As Wt3_Button.WorktimeButton
    Friend WithEvents WtbWorktimeAnalysis As Wt3_Button.WorktimeButton
    Friend WithEvents WtbExpenseRecording As Wt3_Button.WorktimeButton
    Friend WithEvents WtbExpenseRates As Wt3_Button.WorktimeButton
    Friend WithEvents WtbTravelExpenseAnalysis As Wt3_Button.WorktimeButton
    Friend WithEvents WtbInformationCenter As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDataBackup As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSettings As Wt3_Button.WorktimeButton
End Class
