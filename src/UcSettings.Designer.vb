<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GbProgramSettings = New System.Windows.Forms.GroupBox()
        Me.CmbExpExcelForm = New System.Windows.Forms.ComboBox()
        Me.NudCopys = New System.Windows.Forms.NumericUpDown()
        Me.LabExpExcelForm = New System.Windows.Forms.Label()
        Me.LabCopys = New System.Windows.Forms.Label()
        Me.CmbPrinter = New System.Windows.Forms.ComboBox()
        Me.LabPrinter = New System.Windows.Forms.Label()
        Me.LklAppReset = New System.Windows.Forms.LinkLabel()
        Me.CmbStart = New System.Windows.Forms.ComboBox()
        Me.LabStart = New System.Windows.Forms.Label()
        Me.WtbProgramSettingsAccept = New Wt3_Button.WorktimeButton()
        Me.LabLanguageInfo = New System.Windows.Forms.Label()
        Me.CmbLanguage = New System.Windows.Forms.ComboBox()
        Me.LabLanguage = New System.Windows.Forms.Label()
        Me.TlpSettings = New System.Windows.Forms.TableLayoutPanel()
        Me.GbPersonalization = New System.Windows.Forms.GroupBox()
        Me.NudCorrectionValue = New System.Windows.Forms.NumericUpDown()
        Me.LabCorrectionValue = New System.Windows.Forms.Label()
        Me.NudAnnualLeave = New System.Windows.Forms.NumericUpDown()
        Me.LabAnnualLeave = New System.Windows.Forms.Label()
        Me.NudBreakTime = New System.Windows.Forms.NumericUpDown()
        Me.LabBreakTime = New System.Windows.Forms.Label()
        Me.LabTotalFriday = New System.Windows.Forms.Label()
        Me.LabTotal = New System.Windows.Forms.Label()
        Me.LabToFriday = New System.Windows.Forms.Label()
        Me.LabFromFriday = New System.Windows.Forms.Label()
        Me.LabWorktimeFridays = New System.Windows.Forms.Label()
        Me.LabTo = New System.Windows.Forms.Label()
        Me.LabFrom = New System.Windows.Forms.Label()
        Me.LabWorktime = New System.Windows.Forms.Label()
        Me.WtbPersonalSettingAccept = New Wt3_Button.WorktimeButton()
        Me.TxtLicensePlate = New System.Windows.Forms.TextBox()
        Me.LabLicensePlate = New System.Windows.Forms.Label()
        Me.TxtEMail = New System.Windows.Forms.TextBox()
        Me.LabEMail = New System.Windows.Forms.Label()
        Me.TxtPhone = New System.Windows.Forms.TextBox()
        Me.LabPhone = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LabName = New System.Windows.Forms.Label()
        Me.TxtPersonnelNumber = New System.Windows.Forms.TextBox()
        Me.LabPersonnelNumber = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LabState = New System.Windows.Forms.Label()
        Me.TxtOrganization = New System.Windows.Forms.TextBox()
        Me.LabOrganization = New System.Windows.Forms.Label()
        Me.GbDatabase = New System.Windows.Forms.GroupBox()
        Me.LklBuyLizenz = New System.Windows.Forms.LinkLabel()
        Me.PicTest = New System.Windows.Forms.PictureBox()
        Me.LklTest = New System.Windows.Forms.LinkLabel()
        Me.ButPasswordVisible = New System.Windows.Forms.Button()
        Me.LabMySQLConnector = New System.Windows.Forms.Label()
        Me.WtbDatabaseSettingAccept = New Wt3_Button.WorktimeButton()
        Me.TxtDatabaseName = New System.Windows.Forms.TextBox()
        Me.LabDatabaseName = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.LabPassword = New System.Windows.Forms.Label()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.LabUserName = New System.Windows.Forms.Label()
        Me.NudTimeout = New System.Windows.Forms.NumericUpDown()
        Me.LabTimeout = New System.Windows.Forms.Label()
        Me.TxtPort = New System.Windows.Forms.TextBox()
        Me.LabPort = New System.Windows.Forms.Label()
        Me.TxtHost = New System.Windows.Forms.TextBox()
        Me.LabHost = New System.Windows.Forms.Label()
        Me.PanInfo = New System.Windows.Forms.Panel()
        Me.LabInfo = New System.Windows.Forms.Label()
        Me.PicSettings = New System.Windows.Forms.PictureBox()
        Me.ErrSettings = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TtSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.TbWorktimeEndFriday = New Worktime_3.ClTimebox()
        Me.TbWorktimeStartFriday = New Worktime_3.ClTimebox()
        Me.TbWorktimeEnd = New Worktime_3.ClTimebox()
        Me.TbWorktimeStart = New Worktime_3.ClTimebox()
        Me.GbProgramSettings.SuspendLayout()
        CType(Me.NudCopys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpSettings.SuspendLayout()
        Me.GbPersonalization.SuspendLayout()
        CType(Me.NudCorrectionValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudAnnualLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudBreakTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbDatabase.SuspendLayout()
        CType(Me.PicTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanInfo.SuspendLayout()
        CType(Me.PicSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GbProgramSettings
        '
        Me.GbProgramSettings.Controls.Add(Me.CmbExpExcelForm)
        Me.GbProgramSettings.Controls.Add(Me.NudCopys)
        Me.GbProgramSettings.Controls.Add(Me.LabExpExcelForm)
        Me.GbProgramSettings.Controls.Add(Me.LabCopys)
        Me.GbProgramSettings.Controls.Add(Me.CmbPrinter)
        Me.GbProgramSettings.Controls.Add(Me.LabPrinter)
        Me.GbProgramSettings.Controls.Add(Me.LklAppReset)
        Me.GbProgramSettings.Controls.Add(Me.CmbStart)
        Me.GbProgramSettings.Controls.Add(Me.LabStart)
        Me.GbProgramSettings.Controls.Add(Me.WtbProgramSettingsAccept)
        Me.GbProgramSettings.Controls.Add(Me.LabLanguageInfo)
        Me.GbProgramSettings.Controls.Add(Me.CmbLanguage)
        Me.GbProgramSettings.Controls.Add(Me.LabLanguage)
        Me.GbProgramSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbProgramSettings.Location = New System.Drawing.Point(20, 120)
        Me.GbProgramSettings.Margin = New System.Windows.Forms.Padding(20, 20, 10, 10)
        Me.GbProgramSettings.Name = "GbProgramSettings"
        Me.GbProgramSettings.Size = New System.Drawing.Size(420, 270)
        Me.GbProgramSettings.TabIndex = 0
        Me.GbProgramSettings.TabStop = False
        Me.GbProgramSettings.Text = "GbProgramSettings"
        '
        'CmbExpExcelForm
        '
        Me.CmbExpExcelForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbExpExcelForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbExpExcelForm.FormattingEnabled = True
        Me.CmbExpExcelForm.Location = New System.Drawing.Point(210, 204)
        Me.CmbExpExcelForm.Margin = New System.Windows.Forms.Padding(5, 3, 20, 3)
        Me.CmbExpExcelForm.Name = "CmbExpExcelForm"
        Me.CmbExpExcelForm.Size = New System.Drawing.Size(187, 28)
        Me.CmbExpExcelForm.TabIndex = 10
        '
        'NudCopys
        '
        Me.NudCopys.Location = New System.Drawing.Point(210, 175)
        Me.NudCopys.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NudCopys.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudCopys.Name = "NudCopys"
        Me.NudCopys.Size = New System.Drawing.Size(50, 26)
        Me.NudCopys.TabIndex = 8
        Me.NudCopys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudCopys.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabExpExcelForm
        '
        Me.LabExpExcelForm.AutoSize = True
        Me.LabExpExcelForm.Location = New System.Drawing.Point(23, 207)
        Me.LabExpExcelForm.Margin = New System.Windows.Forms.Padding(20, 5, 5, 10)
        Me.LabExpExcelForm.Name = "LabExpExcelForm"
        Me.LabExpExcelForm.Size = New System.Drawing.Size(138, 20)
        Me.LabExpExcelForm.TabIndex = 9
        Me.LabExpExcelForm.Text = "LabExpExcelForm"
        '
        'LabCopys
        '
        Me.LabCopys.AutoSize = True
        Me.LabCopys.Location = New System.Drawing.Point(23, 177)
        Me.LabCopys.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabCopys.Name = "LabCopys"
        Me.LabCopys.Size = New System.Drawing.Size(80, 20)
        Me.LabCopys.TabIndex = 7
        Me.LabCopys.Text = "LabCopys"
        '
        'CmbPrinter
        '
        Me.CmbPrinter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinter.FormattingEnabled = True
        Me.CmbPrinter.Location = New System.Drawing.Point(210, 144)
        Me.CmbPrinter.Margin = New System.Windows.Forms.Padding(5, 3, 20, 3)
        Me.CmbPrinter.Name = "CmbPrinter"
        Me.CmbPrinter.Size = New System.Drawing.Size(187, 28)
        Me.CmbPrinter.TabIndex = 6
        '
        'LabPrinter
        '
        Me.LabPrinter.AutoSize = True
        Me.LabPrinter.Location = New System.Drawing.Point(23, 147)
        Me.LabPrinter.Margin = New System.Windows.Forms.Padding(20, 10, 5, 5)
        Me.LabPrinter.Name = "LabPrinter"
        Me.LabPrinter.Size = New System.Drawing.Size(82, 20)
        Me.LabPrinter.TabIndex = 5
        Me.LabPrinter.Text = "LabPrinter"
        '
        'LklAppReset
        '
        Me.LklAppReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LklAppReset.AutoSize = True
        Me.LklAppReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LklAppReset.Location = New System.Drawing.Point(23, 243)
        Me.LklAppReset.Margin = New System.Windows.Forms.Padding(20, 10, 3, 0)
        Me.LklAppReset.Name = "LklAppReset"
        Me.LklAppReset.Size = New System.Drawing.Size(85, 16)
        Me.LklAppReset.TabIndex = 11
        Me.LklAppReset.TabStop = True
        Me.LklAppReset.Text = "LklAppReset"
        '
        'CmbStart
        '
        Me.CmbStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStart.FormattingEnabled = True
        Me.CmbStart.Location = New System.Drawing.Point(210, 104)
        Me.CmbStart.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.CmbStart.Name = "CmbStart"
        Me.CmbStart.Size = New System.Drawing.Size(170, 28)
        Me.CmbStart.TabIndex = 4
        '
        'LabStart
        '
        Me.LabStart.AutoSize = True
        Me.LabStart.Location = New System.Drawing.Point(23, 107)
        Me.LabStart.Margin = New System.Windows.Forms.Padding(20, 10, 5, 10)
        Me.LabStart.Name = "LabStart"
        Me.LabStart.Size = New System.Drawing.Size(71, 20)
        Me.LabStart.TabIndex = 3
        Me.LabStart.Text = "LabStart"
        '
        'WtbProgramSettingsAccept
        '
        Me.WtbProgramSettingsAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbProgramSettingsAccept.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbProgramSettingsAccept.BorderColor = System.Drawing.Color.Silver
        Me.WtbProgramSettingsAccept.BorderSize = 2
        Me.WtbProgramSettingsAccept.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbProgramSettingsAccept.FlatAppearance.BorderSize = 2
        Me.WtbProgramSettingsAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbProgramSettingsAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbProgramSettingsAccept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbProgramSettingsAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbProgramSettingsAccept.Location = New System.Drawing.Point(297, 236)
        Me.WtbProgramSettingsAccept.Margin = New System.Windows.Forms.Padding(20, 3, 20, 3)
        Me.WtbProgramSettingsAccept.Name = "WtbProgramSettingsAccept"
        Me.WtbProgramSettingsAccept.Size = New System.Drawing.Size(100, 28)
        Me.WtbProgramSettingsAccept.TabIndex = 12
        Me.WtbProgramSettingsAccept.Text = "Accept"
        Me.WtbProgramSettingsAccept.ToolTipText = Nothing
        Me.WtbProgramSettingsAccept.UseVisualStyleBackColor = False
        '
        'LabLanguageInfo
        '
        Me.LabLanguageInfo.AutoSize = True
        Me.LabLanguageInfo.BackColor = System.Drawing.SystemColors.Control
        Me.LabLanguageInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabLanguageInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabLanguageInfo.Location = New System.Drawing.Point(23, 72)
        Me.LabLanguageInfo.Margin = New System.Windows.Forms.Padding(20, 5, 5, 10)
        Me.LabLanguageInfo.Name = "LabLanguageInfo"
        Me.LabLanguageInfo.Size = New System.Drawing.Size(104, 15)
        Me.LabLanguageInfo.TabIndex = 2
        Me.LabLanguageInfo.Text = "LabLanguageInfo"
        '
        'CmbLanguage
        '
        Me.CmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Location = New System.Drawing.Point(210, 39)
        Me.CmbLanguage.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.CmbLanguage.Name = "CmbLanguage"
        Me.CmbLanguage.Size = New System.Drawing.Size(170, 28)
        Me.CmbLanguage.TabIndex = 1
        '
        'LabLanguage
        '
        Me.LabLanguage.AutoSize = True
        Me.LabLanguage.Location = New System.Drawing.Point(23, 42)
        Me.LabLanguage.Margin = New System.Windows.Forms.Padding(20, 20, 5, 5)
        Me.LabLanguage.Name = "LabLanguage"
        Me.LabLanguage.Size = New System.Drawing.Size(108, 20)
        Me.LabLanguage.TabIndex = 0
        Me.LabLanguage.Text = "LabLanguage"
        '
        'TlpSettings
        '
        Me.TlpSettings.ColumnCount = 2
        Me.TlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpSettings.Controls.Add(Me.GbProgramSettings, 0, 1)
        Me.TlpSettings.Controls.Add(Me.GbPersonalization, 0, 2)
        Me.TlpSettings.Controls.Add(Me.GbDatabase, 1, 1)
        Me.TlpSettings.Controls.Add(Me.PanInfo, 0, 0)
        Me.TlpSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpSettings.Location = New System.Drawing.Point(0, 0)
        Me.TlpSettings.MinimumSize = New System.Drawing.Size(900, 825)
        Me.TlpSettings.Name = "TlpSettings"
        Me.TlpSettings.RowCount = 3
        Me.TlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpSettings.Size = New System.Drawing.Size(900, 825)
        Me.TlpSettings.TabIndex = 0
        '
        'GbPersonalization
        '
        Me.TlpSettings.SetColumnSpan(Me.GbPersonalization, 2)
        Me.GbPersonalization.Controls.Add(Me.NudCorrectionValue)
        Me.GbPersonalization.Controls.Add(Me.LabCorrectionValue)
        Me.GbPersonalization.Controls.Add(Me.NudAnnualLeave)
        Me.GbPersonalization.Controls.Add(Me.LabAnnualLeave)
        Me.GbPersonalization.Controls.Add(Me.NudBreakTime)
        Me.GbPersonalization.Controls.Add(Me.LabBreakTime)
        Me.GbPersonalization.Controls.Add(Me.LabTotalFriday)
        Me.GbPersonalization.Controls.Add(Me.LabTotal)
        Me.GbPersonalization.Controls.Add(Me.TbWorktimeEndFriday)
        Me.GbPersonalization.Controls.Add(Me.LabToFriday)
        Me.GbPersonalization.Controls.Add(Me.TbWorktimeStartFriday)
        Me.GbPersonalization.Controls.Add(Me.LabFromFriday)
        Me.GbPersonalization.Controls.Add(Me.LabWorktimeFridays)
        Me.GbPersonalization.Controls.Add(Me.TbWorktimeEnd)
        Me.GbPersonalization.Controls.Add(Me.LabTo)
        Me.GbPersonalization.Controls.Add(Me.TbWorktimeStart)
        Me.GbPersonalization.Controls.Add(Me.LabFrom)
        Me.GbPersonalization.Controls.Add(Me.LabWorktime)
        Me.GbPersonalization.Controls.Add(Me.WtbPersonalSettingAccept)
        Me.GbPersonalization.Controls.Add(Me.TxtLicensePlate)
        Me.GbPersonalization.Controls.Add(Me.LabLicensePlate)
        Me.GbPersonalization.Controls.Add(Me.TxtEMail)
        Me.GbPersonalization.Controls.Add(Me.LabEMail)
        Me.GbPersonalization.Controls.Add(Me.TxtPhone)
        Me.GbPersonalization.Controls.Add(Me.LabPhone)
        Me.GbPersonalization.Controls.Add(Me.TxtName)
        Me.GbPersonalization.Controls.Add(Me.LabName)
        Me.GbPersonalization.Controls.Add(Me.TxtPersonnelNumber)
        Me.GbPersonalization.Controls.Add(Me.LabPersonnelNumber)
        Me.GbPersonalization.Controls.Add(Me.CmbState)
        Me.GbPersonalization.Controls.Add(Me.LabState)
        Me.GbPersonalization.Controls.Add(Me.TxtOrganization)
        Me.GbPersonalization.Controls.Add(Me.LabOrganization)
        Me.GbPersonalization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbPersonalization.Location = New System.Drawing.Point(20, 410)
        Me.GbPersonalization.Margin = New System.Windows.Forms.Padding(20, 10, 20, 10)
        Me.GbPersonalization.Name = "GbPersonalization"
        Me.GbPersonalization.Size = New System.Drawing.Size(860, 405)
        Me.GbPersonalization.TabIndex = 2
        Me.GbPersonalization.TabStop = False
        Me.GbPersonalization.Text = "GbPersonalization"
        '
        'NudCorrectionValue
        '
        Me.NudCorrectionValue.DecimalPlaces = 1
        Me.NudCorrectionValue.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudCorrectionValue.Location = New System.Drawing.Point(285, 370)
        Me.NudCorrectionValue.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NudCorrectionValue.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.NudCorrectionValue.Name = "NudCorrectionValue"
        Me.NudCorrectionValue.Size = New System.Drawing.Size(65, 26)
        Me.NudCorrectionValue.TabIndex = 31
        Me.NudCorrectionValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabCorrectionValue
        '
        Me.LabCorrectionValue.AutoSize = True
        Me.LabCorrectionValue.Location = New System.Drawing.Point(23, 372)
        Me.LabCorrectionValue.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabCorrectionValue.Name = "LabCorrectionValue"
        Me.LabCorrectionValue.Size = New System.Drawing.Size(150, 20)
        Me.LabCorrectionValue.TabIndex = 30
        Me.LabCorrectionValue.Text = "LabCorrectionValue"
        '
        'NudAnnualLeave
        '
        Me.NudAnnualLeave.DecimalPlaces = 1
        Me.NudAnnualLeave.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudAnnualLeave.Location = New System.Drawing.Point(285, 340)
        Me.NudAnnualLeave.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NudAnnualLeave.Name = "NudAnnualLeave"
        Me.NudAnnualLeave.Size = New System.Drawing.Size(65, 26)
        Me.NudAnnualLeave.TabIndex = 29
        Me.NudAnnualLeave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabAnnualLeave
        '
        Me.LabAnnualLeave.AutoSize = True
        Me.LabAnnualLeave.Location = New System.Drawing.Point(23, 342)
        Me.LabAnnualLeave.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabAnnualLeave.Name = "LabAnnualLeave"
        Me.LabAnnualLeave.Size = New System.Drawing.Size(129, 20)
        Me.LabAnnualLeave.TabIndex = 28
        Me.LabAnnualLeave.Text = "LabAnnualLeave"
        '
        'NudBreakTime
        '
        Me.NudBreakTime.DecimalPlaces = 2
        Me.NudBreakTime.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NudBreakTime.Location = New System.Drawing.Point(285, 310)
        Me.NudBreakTime.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudBreakTime.Name = "NudBreakTime"
        Me.NudBreakTime.Size = New System.Drawing.Size(65, 26)
        Me.NudBreakTime.TabIndex = 27
        Me.NudBreakTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabBreakTime
        '
        Me.LabBreakTime.AutoSize = True
        Me.LabBreakTime.Location = New System.Drawing.Point(23, 312)
        Me.LabBreakTime.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabBreakTime.Name = "LabBreakTime"
        Me.LabBreakTime.Size = New System.Drawing.Size(112, 20)
        Me.LabBreakTime.TabIndex = 26
        Me.LabBreakTime.Text = "LabBreakTime"
        '
        'LabTotalFriday
        '
        Me.LabTotalFriday.AutoSize = True
        Me.LabTotalFriday.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabTotalFriday.Location = New System.Drawing.Point(535, 282)
        Me.LabTotalFriday.Name = "LabTotalFriday"
        Me.LabTotalFriday.Size = New System.Drawing.Size(114, 20)
        Me.LabTotalFriday.TabIndex = 25
        Me.LabTotalFriday.Text = "LabTotalFriday"
        '
        'LabTotal
        '
        Me.LabTotal.AutoSize = True
        Me.LabTotal.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabTotal.Location = New System.Drawing.Point(535, 252)
        Me.LabTotal.Name = "LabTotal"
        Me.LabTotal.Size = New System.Drawing.Size(71, 20)
        Me.LabTotal.TabIndex = 19
        Me.LabTotal.Text = "LabTotal"
        '
        'LabToFriday
        '
        Me.LabToFriday.AutoSize = True
        Me.LabToFriday.Location = New System.Drawing.Point(415, 282)
        Me.LabToFriday.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.LabToFriday.Name = "LabToFriday"
        Me.LabToFriday.Size = New System.Drawing.Size(97, 20)
        Me.LabToFriday.TabIndex = 23
        Me.LabToFriday.Text = "LabToFriday"
        '
        'LabFromFriday
        '
        Me.LabFromFriday.AutoSize = True
        Me.LabFromFriday.Location = New System.Drawing.Point(281, 282)
        Me.LabFromFriday.Name = "LabFromFriday"
        Me.LabFromFriday.Size = New System.Drawing.Size(116, 20)
        Me.LabFromFriday.TabIndex = 21
        Me.LabFromFriday.Text = "LabFromFriday"
        '
        'LabWorktimeFridays
        '
        Me.LabWorktimeFridays.AutoSize = True
        Me.LabWorktimeFridays.Location = New System.Drawing.Point(23, 282)
        Me.LabWorktimeFridays.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabWorktimeFridays.Name = "LabWorktimeFridays"
        Me.LabWorktimeFridays.Size = New System.Drawing.Size(154, 20)
        Me.LabWorktimeFridays.TabIndex = 20
        Me.LabWorktimeFridays.Text = "LabWorktimeFridays"
        '
        'LabTo
        '
        Me.LabTo.AutoSize = True
        Me.LabTo.Location = New System.Drawing.Point(415, 252)
        Me.LabTo.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.LabTo.Name = "LabTo"
        Me.LabTo.Size = New System.Drawing.Size(54, 20)
        Me.LabTo.TabIndex = 17
        Me.LabTo.Text = "LabTo"
        '
        'LabFrom
        '
        Me.LabFrom.AutoSize = True
        Me.LabFrom.Location = New System.Drawing.Point(281, 252)
        Me.LabFrom.Name = "LabFrom"
        Me.LabFrom.Size = New System.Drawing.Size(73, 20)
        Me.LabFrom.TabIndex = 15
        Me.LabFrom.Text = "LabFrom"
        '
        'LabWorktime
        '
        Me.LabWorktime.AutoSize = True
        Me.LabWorktime.Location = New System.Drawing.Point(23, 252)
        Me.LabWorktime.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabWorktime.Name = "LabWorktime"
        Me.LabWorktime.Size = New System.Drawing.Size(103, 20)
        Me.LabWorktime.TabIndex = 14
        Me.LabWorktime.Text = "LabWorktime"
        '
        'WtbPersonalSettingAccept
        '
        Me.WtbPersonalSettingAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbPersonalSettingAccept.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPersonalSettingAccept.BorderColor = System.Drawing.Color.Silver
        Me.WtbPersonalSettingAccept.BorderSize = 2
        Me.WtbPersonalSettingAccept.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPersonalSettingAccept.FlatAppearance.BorderSize = 2
        Me.WtbPersonalSettingAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPersonalSettingAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPersonalSettingAccept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPersonalSettingAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbPersonalSettingAccept.Location = New System.Drawing.Point(737, 371)
        Me.WtbPersonalSettingAccept.Margin = New System.Windows.Forms.Padding(20, 3, 20, 3)
        Me.WtbPersonalSettingAccept.Name = "WtbPersonalSettingAccept"
        Me.WtbPersonalSettingAccept.Size = New System.Drawing.Size(100, 28)
        Me.WtbPersonalSettingAccept.TabIndex = 32
        Me.WtbPersonalSettingAccept.Text = "Accept"
        Me.WtbPersonalSettingAccept.ToolTipText = Nothing
        Me.WtbPersonalSettingAccept.UseVisualStyleBackColor = False
        '
        'TxtLicensePlate
        '
        Me.TxtLicensePlate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLicensePlate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLicensePlate.Location = New System.Drawing.Point(285, 219)
        Me.TxtLicensePlate.MaxLength = 25
        Me.TxtLicensePlate.Name = "TxtLicensePlate"
        Me.TxtLicensePlate.Size = New System.Drawing.Size(300, 26)
        Me.TxtLicensePlate.TabIndex = 13
        '
        'LabLicensePlate
        '
        Me.LabLicensePlate.AutoSize = True
        Me.LabLicensePlate.Location = New System.Drawing.Point(23, 222)
        Me.LabLicensePlate.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabLicensePlate.Name = "LabLicensePlate"
        Me.LabLicensePlate.Size = New System.Drawing.Size(127, 20)
        Me.LabLicensePlate.TabIndex = 12
        Me.LabLicensePlate.Text = "LabLicensePlate"
        '
        'TxtEMail
        '
        Me.TxtEMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEMail.Location = New System.Drawing.Point(285, 189)
        Me.TxtEMail.MaxLength = 50
        Me.TxtEMail.Name = "TxtEMail"
        Me.TxtEMail.Size = New System.Drawing.Size(300, 26)
        Me.TxtEMail.TabIndex = 11
        '
        'LabEMail
        '
        Me.LabEMail.AutoSize = True
        Me.LabEMail.Location = New System.Drawing.Point(23, 192)
        Me.LabEMail.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabEMail.Name = "LabEMail"
        Me.LabEMail.Size = New System.Drawing.Size(75, 20)
        Me.LabEMail.TabIndex = 10
        Me.LabEMail.Text = "LabEMail"
        '
        'TxtPhone
        '
        Me.TxtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPhone.Location = New System.Drawing.Point(285, 159)
        Me.TxtPhone.MaxLength = 50
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(300, 26)
        Me.TxtPhone.TabIndex = 9
        '
        'LabPhone
        '
        Me.LabPhone.AutoSize = True
        Me.LabPhone.Location = New System.Drawing.Point(23, 162)
        Me.LabPhone.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabPhone.Name = "LabPhone"
        Me.LabPhone.Size = New System.Drawing.Size(82, 20)
        Me.LabPhone.TabIndex = 8
        Me.LabPhone.Text = "LabPhone"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(285, 129)
        Me.TxtName.MaxLength = 50
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(300, 26)
        Me.TxtName.TabIndex = 7
        '
        'LabName
        '
        Me.LabName.AutoSize = True
        Me.LabName.Location = New System.Drawing.Point(23, 132)
        Me.LabName.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabName.Name = "LabName"
        Me.LabName.Size = New System.Drawing.Size(78, 20)
        Me.LabName.TabIndex = 6
        Me.LabName.Text = "LabName"
        '
        'TxtPersonnelNumber
        '
        Me.TxtPersonnelNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPersonnelNumber.Location = New System.Drawing.Point(285, 99)
        Me.TxtPersonnelNumber.MaxLength = 50
        Me.TxtPersonnelNumber.Name = "TxtPersonnelNumber"
        Me.TxtPersonnelNumber.Size = New System.Drawing.Size(300, 26)
        Me.TxtPersonnelNumber.TabIndex = 5
        '
        'LabPersonnelNumber
        '
        Me.LabPersonnelNumber.AutoSize = True
        Me.LabPersonnelNumber.Location = New System.Drawing.Point(23, 102)
        Me.LabPersonnelNumber.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabPersonnelNumber.Name = "LabPersonnelNumber"
        Me.LabPersonnelNumber.Size = New System.Drawing.Size(163, 20)
        Me.LabPersonnelNumber.TabIndex = 4
        Me.LabPersonnelNumber.Text = "LabPersonnelNumber"
        '
        'CmbState
        '
        Me.CmbState.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(285, 69)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(300, 28)
        Me.CmbState.TabIndex = 3
        '
        'LabState
        '
        Me.LabState.AutoSize = True
        Me.LabState.Location = New System.Drawing.Point(23, 72)
        Me.LabState.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabState.Name = "LabState"
        Me.LabState.Size = New System.Drawing.Size(75, 20)
        Me.LabState.TabIndex = 2
        Me.LabState.Text = "LabState"
        '
        'TxtOrganization
        '
        Me.TxtOrganization.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOrganization.Location = New System.Drawing.Point(285, 39)
        Me.TxtOrganization.Margin = New System.Windows.Forms.Padding(5, 5, 20, 5)
        Me.TxtOrganization.MaxLength = 100
        Me.TxtOrganization.Name = "TxtOrganization"
        Me.TxtOrganization.Size = New System.Drawing.Size(552, 26)
        Me.TxtOrganization.TabIndex = 1
        '
        'LabOrganization
        '
        Me.LabOrganization.AutoSize = True
        Me.LabOrganization.Location = New System.Drawing.Point(23, 42)
        Me.LabOrganization.Margin = New System.Windows.Forms.Padding(20, 20, 5, 5)
        Me.LabOrganization.Name = "LabOrganization"
        Me.LabOrganization.Size = New System.Drawing.Size(126, 20)
        Me.LabOrganization.TabIndex = 0
        Me.LabOrganization.Text = "LabOrganization"
        '
        'GbDatabase
        '
        Me.GbDatabase.Controls.Add(Me.LklBuyLizenz)
        Me.GbDatabase.Controls.Add(Me.PicTest)
        Me.GbDatabase.Controls.Add(Me.LklTest)
        Me.GbDatabase.Controls.Add(Me.ButPasswordVisible)
        Me.GbDatabase.Controls.Add(Me.LabMySQLConnector)
        Me.GbDatabase.Controls.Add(Me.WtbDatabaseSettingAccept)
        Me.GbDatabase.Controls.Add(Me.TxtDatabaseName)
        Me.GbDatabase.Controls.Add(Me.LabDatabaseName)
        Me.GbDatabase.Controls.Add(Me.TxtPassword)
        Me.GbDatabase.Controls.Add(Me.LabPassword)
        Me.GbDatabase.Controls.Add(Me.TxtUserName)
        Me.GbDatabase.Controls.Add(Me.LabUserName)
        Me.GbDatabase.Controls.Add(Me.NudTimeout)
        Me.GbDatabase.Controls.Add(Me.LabTimeout)
        Me.GbDatabase.Controls.Add(Me.TxtPort)
        Me.GbDatabase.Controls.Add(Me.LabPort)
        Me.GbDatabase.Controls.Add(Me.TxtHost)
        Me.GbDatabase.Controls.Add(Me.LabHost)
        Me.GbDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbDatabase.Location = New System.Drawing.Point(460, 120)
        Me.GbDatabase.Margin = New System.Windows.Forms.Padding(10, 20, 20, 10)
        Me.GbDatabase.Name = "GbDatabase"
        Me.GbDatabase.Size = New System.Drawing.Size(420, 270)
        Me.GbDatabase.TabIndex = 1
        Me.GbDatabase.TabStop = False
        Me.GbDatabase.Text = "GbDatabase"
        '
        'LklBuyLizenz
        '
        Me.LklBuyLizenz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LklBuyLizenz.AutoSize = True
        Me.LklBuyLizenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LklBuyLizenz.Location = New System.Drawing.Point(313, 75)
        Me.LklBuyLizenz.Margin = New System.Windows.Forms.Padding(3, 0, 20, 0)
        Me.LklBuyLizenz.Name = "LklBuyLizenz"
        Me.LklBuyLizenz.Size = New System.Drawing.Size(84, 16)
        Me.LklBuyLizenz.TabIndex = 5
        Me.LklBuyLizenz.TabStop = True
        Me.LklBuyLizenz.Text = "LklBuyLizenz"
        '
        'PicTest
        '
        Me.PicTest.Location = New System.Drawing.Point(258, 100)
        Me.PicTest.Name = "PicTest"
        Me.PicTest.Size = New System.Drawing.Size(26, 26)
        Me.PicTest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicTest.TabIndex = 16
        Me.PicTest.TabStop = False
        '
        'LklTest
        '
        Me.LklTest.AutoSize = True
        Me.LklTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LklTest.Location = New System.Drawing.Point(246, 75)
        Me.LklTest.Name = "LklTest"
        Me.LklTest.Size = New System.Drawing.Size(51, 16)
        Me.LklTest.TabIndex = 4
        Me.LklTest.TabStop = True
        Me.LklTest.Text = "LklTest"
        '
        'ButPasswordVisible
        '
        Me.ButPasswordVisible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButPasswordVisible.Image = My.Resources.Resources.visible24
        Me.ButPasswordVisible.Location = New System.Drawing.Point(367, 169)
        Me.ButPasswordVisible.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.ButPasswordVisible.Name = "ButPasswordVisible"
        Me.ButPasswordVisible.Size = New System.Drawing.Size(30, 26)
        Me.ButPasswordVisible.TabIndex = 12
        Me.ButPasswordVisible.UseVisualStyleBackColor = True
        '
        'LabMySQLConnector
        '
        Me.LabMySQLConnector.AutoSize = True
        Me.LabMySQLConnector.BackColor = System.Drawing.SystemColors.Control
        Me.LabMySQLConnector.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMySQLConnector.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabMySQLConnector.Location = New System.Drawing.Point(23, 243)
        Me.LabMySQLConnector.Margin = New System.Windows.Forms.Padding(20, 5, 5, 10)
        Me.LabMySQLConnector.Name = "LabMySQLConnector"
        Me.LabMySQLConnector.Size = New System.Drawing.Size(124, 15)
        Me.LabMySQLConnector.TabIndex = 15
        Me.LabMySQLConnector.Text = "LabMySQLConnector"
        '
        'WtbDatabaseSettingAccept
        '
        Me.WtbDatabaseSettingAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbDatabaseSettingAccept.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbDatabaseSettingAccept.BorderColor = System.Drawing.Color.Silver
        Me.WtbDatabaseSettingAccept.BorderSize = 2
        Me.WtbDatabaseSettingAccept.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbDatabaseSettingAccept.FlatAppearance.BorderSize = 2
        Me.WtbDatabaseSettingAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbDatabaseSettingAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbDatabaseSettingAccept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbDatabaseSettingAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbDatabaseSettingAccept.Location = New System.Drawing.Point(297, 236)
        Me.WtbDatabaseSettingAccept.Margin = New System.Windows.Forms.Padding(20, 3, 20, 3)
        Me.WtbDatabaseSettingAccept.Name = "WtbDatabaseSettingAccept"
        Me.WtbDatabaseSettingAccept.Size = New System.Drawing.Size(100, 28)
        Me.WtbDatabaseSettingAccept.TabIndex = 16
        Me.WtbDatabaseSettingAccept.Text = "Accept"
        Me.WtbDatabaseSettingAccept.ToolTipText = Nothing
        Me.WtbDatabaseSettingAccept.UseVisualStyleBackColor = False
        '
        'TxtDatabaseName
        '
        Me.TxtDatabaseName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDatabaseName.Location = New System.Drawing.Point(165, 199)
        Me.TxtDatabaseName.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.TxtDatabaseName.Name = "TxtDatabaseName"
        Me.TxtDatabaseName.Size = New System.Drawing.Size(232, 26)
        Me.TxtDatabaseName.TabIndex = 14
        '
        'LabDatabaseName
        '
        Me.LabDatabaseName.AutoSize = True
        Me.LabDatabaseName.Location = New System.Drawing.Point(23, 202)
        Me.LabDatabaseName.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabDatabaseName.Name = "LabDatabaseName"
        Me.LabDatabaseName.Size = New System.Drawing.Size(148, 20)
        Me.LabDatabaseName.TabIndex = 13
        Me.LabDatabaseName.Text = "LabDatabaseName"
        '
        'TxtPassword
        '
        Me.TxtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPassword.Location = New System.Drawing.Point(165, 169)
        Me.TxtPassword.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(194, 26)
        Me.TxtPassword.TabIndex = 11
        Me.TxtPassword.UseSystemPasswordChar = True
        '
        'LabPassword
        '
        Me.LabPassword.AutoSize = True
        Me.LabPassword.Location = New System.Drawing.Point(23, 172)
        Me.LabPassword.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabPassword.Name = "LabPassword"
        Me.LabPassword.Size = New System.Drawing.Size(105, 20)
        Me.LabPassword.TabIndex = 10
        Me.LabPassword.Text = "LabPassword"
        '
        'TxtUserName
        '
        Me.TxtUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUserName.Location = New System.Drawing.Point(165, 139)
        Me.TxtUserName.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(232, 26)
        Me.TxtUserName.TabIndex = 9
        '
        'LabUserName
        '
        Me.LabUserName.AutoSize = True
        Me.LabUserName.Location = New System.Drawing.Point(23, 142)
        Me.LabUserName.Margin = New System.Windows.Forms.Padding(20, 10, 5, 5)
        Me.LabUserName.Name = "LabUserName"
        Me.LabUserName.Size = New System.Drawing.Size(112, 20)
        Me.LabUserName.TabIndex = 8
        Me.LabUserName.Text = "LabUserName"
        '
        'NudTimeout
        '
        Me.NudTimeout.Location = New System.Drawing.Point(165, 100)
        Me.NudTimeout.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NudTimeout.Name = "NudTimeout"
        Me.NudTimeout.Size = New System.Drawing.Size(75, 26)
        Me.NudTimeout.TabIndex = 7
        Me.NudTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabTimeout
        '
        Me.LabTimeout.AutoSize = True
        Me.LabTimeout.Location = New System.Drawing.Point(23, 102)
        Me.LabTimeout.Margin = New System.Windows.Forms.Padding(20, 5, 5, 10)
        Me.LabTimeout.Name = "LabTimeout"
        Me.LabTimeout.Size = New System.Drawing.Size(93, 20)
        Me.LabTimeout.TabIndex = 6
        Me.LabTimeout.Text = "LabTimeout"
        '
        'TxtPort
        '
        Me.TxtPort.Location = New System.Drawing.Point(165, 69)
        Me.TxtPort.Name = "TxtPort"
        Me.TxtPort.Size = New System.Drawing.Size(75, 26)
        Me.TxtPort.TabIndex = 3
        Me.TxtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabPort
        '
        Me.LabPort.AutoSize = True
        Me.LabPort.Location = New System.Drawing.Point(23, 72)
        Me.LabPort.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.LabPort.Name = "LabPort"
        Me.LabPort.Size = New System.Drawing.Size(65, 20)
        Me.LabPort.TabIndex = 2
        Me.LabPort.Text = "LabPort"
        '
        'TxtHost
        '
        Me.TxtHost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtHost.Location = New System.Drawing.Point(165, 39)
        Me.TxtHost.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.TxtHost.Name = "TxtHost"
        Me.TxtHost.Size = New System.Drawing.Size(232, 26)
        Me.TxtHost.TabIndex = 1
        '
        'LabHost
        '
        Me.LabHost.AutoSize = True
        Me.LabHost.Location = New System.Drawing.Point(23, 42)
        Me.LabHost.Margin = New System.Windows.Forms.Padding(20, 20, 5, 5)
        Me.LabHost.Name = "LabHost"
        Me.LabHost.Size = New System.Drawing.Size(70, 20)
        Me.LabHost.TabIndex = 0
        Me.LabHost.Text = "LabHost"
        '
        'PanInfo
        '
        Me.TlpSettings.SetColumnSpan(Me.PanInfo, 2)
        Me.PanInfo.Controls.Add(Me.LabInfo)
        Me.PanInfo.Controls.Add(Me.PicSettings)
        Me.PanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanInfo.Location = New System.Drawing.Point(20, 20)
        Me.PanInfo.Margin = New System.Windows.Forms.Padding(20, 20, 20, 10)
        Me.PanInfo.Name = "PanInfo"
        Me.PanInfo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.PanInfo.Size = New System.Drawing.Size(860, 70)
        Me.PanInfo.TabIndex = 3
        '
        'LabInfo
        '
        Me.LabInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabInfo.Location = New System.Drawing.Point(64, 3)
        Me.LabInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabInfo.Size = New System.Drawing.Size(796, 64)
        Me.LabInfo.TabIndex = 34
        Me.LabInfo.Text = "LabInfo"
        '
        'PicSettings
        '
        Me.PicSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSettings.Image = My.Resources.Resources.settings128
        Me.PicSettings.Location = New System.Drawing.Point(0, 3)
        Me.PicSettings.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.PicSettings.Name = "PicSettings"
        Me.PicSettings.Size = New System.Drawing.Size(64, 64)
        Me.PicSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicSettings.TabIndex = 33
        Me.PicSettings.TabStop = False
        '
        'ErrSettings
        '
        Me.ErrSettings.ContainerControl = Me
        '
        'TbWorktimeEndFriday
        '
        Me.TbWorktimeEndFriday.Location = New System.Drawing.Point(464, 279)
        Me.TbWorktimeEndFriday.Name = "TbWorktimeEndFriday"
        Me.TbWorktimeEndFriday.Size = New System.Drawing.Size(65, 26)
        Me.TbWorktimeEndFriday.TabIndex = 24
        Me.TbWorktimeEndFriday.Text = "00:00"
        Me.TbWorktimeEndFriday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TbWorktimeEndFriday.TextTime = "0000"
        '
        'TbWorktimeStartFriday
        '
        Me.TbWorktimeStartFriday.Location = New System.Drawing.Point(330, 279)
        Me.TbWorktimeStartFriday.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.TbWorktimeStartFriday.Name = "TbWorktimeStartFriday"
        Me.TbWorktimeStartFriday.Size = New System.Drawing.Size(65, 26)
        Me.TbWorktimeStartFriday.TabIndex = 22
        Me.TbWorktimeStartFriday.Text = "00:00"
        Me.TbWorktimeStartFriday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TbWorktimeStartFriday.TextTime = "0000"
        '
        'TbWorktimeEnd
        '
        Me.TbWorktimeEnd.Location = New System.Drawing.Point(464, 249)
        Me.TbWorktimeEnd.Name = "TbWorktimeEnd"
        Me.TbWorktimeEnd.Size = New System.Drawing.Size(65, 26)
        Me.TbWorktimeEnd.TabIndex = 18
        Me.TbWorktimeEnd.Text = "00:00"
        Me.TbWorktimeEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TbWorktimeEnd.TextTime = "0000"
        '
        'TbWorktimeStart
        '
        Me.TbWorktimeStart.Location = New System.Drawing.Point(330, 249)
        Me.TbWorktimeStart.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.TbWorktimeStart.Name = "TbWorktimeStart"
        Me.TbWorktimeStart.Size = New System.Drawing.Size(65, 26)
        Me.TbWorktimeStart.TabIndex = 16
        Me.TbWorktimeStart.Text = "00:00"
        Me.TbWorktimeStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TbWorktimeStart.TextTime = "0000"
        '
        'UcSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(20, 20)
        Me.AutoScrollMinSize = New System.Drawing.Size(875, 800)
        Me.Controls.Add(Me.TlpSettings)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcSettings"
        Me.Size = New System.Drawing.Size(900, 825)
        Me.GbProgramSettings.ResumeLayout(False)
        Me.GbProgramSettings.PerformLayout()
        CType(Me.NudCopys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpSettings.ResumeLayout(False)
        Me.GbPersonalization.ResumeLayout(False)
        Me.GbPersonalization.PerformLayout()
        CType(Me.NudCorrectionValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudAnnualLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudBreakTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbDatabase.ResumeLayout(False)
        Me.GbDatabase.PerformLayout()
        CType(Me.PicTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanInfo.ResumeLayout(False)
        CType(Me.PicSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GbProgramSettings As GroupBox
    Friend WithEvents TlpSettings As TableLayoutPanel
    Friend WithEvents LabLanguage As Label
    Friend WithEvents CmbLanguage As ComboBox
    Friend WithEvents LabLanguageInfo As Label
    Friend WithEvents ErrSettings As ErrorProvider
    Friend WithEvents LabStart As Label
    Friend WithEvents CmbStart As ComboBox
    Friend WithEvents LklAppReset As LinkLabel
    Friend WithEvents GbPersonalization As GroupBox
    Friend WithEvents LabPrinter As Label
    Friend WithEvents CmbPrinter As ComboBox
    Friend WithEvents LabCopys As Label
    Friend WithEvents NudCopys As NumericUpDown
    Friend WithEvents LabOrganization As Label
    Friend WithEvents TxtOrganization As TextBox
    Friend WithEvents TxtPersonnelNumber As TextBox
    Friend WithEvents LabPersonnelNumber As Label
    Friend WithEvents LabName As Label
    Friend WithEvents TxtName As TextBox
    Friend WithEvents LabPhone As Label
    Friend WithEvents TxtPhone As TextBox
    Friend WithEvents TxtEMail As TextBox
    Friend WithEvents LabEMail As Label
    Friend WithEvents TxtLicensePlate As TextBox
    Friend WithEvents LabLicensePlate As Label
    Friend WithEvents LabWorktime As Label
    Friend WithEvents TbWorktimeStart As ClTimebox
    Friend WithEvents LabFrom As Label
    Friend WithEvents LabTo As Label
    Friend WithEvents TbWorktimeEnd As ClTimebox
    Friend WithEvents LabWorktimeFridays As Label
    Friend WithEvents TbWorktimeStartFriday As ClTimebox
    Friend WithEvents LabFromFriday As Label
    Friend WithEvents TbWorktimeEndFriday As ClTimebox
    Friend WithEvents LabToFriday As Label
    Friend WithEvents LabTotalFriday As Label
    Friend WithEvents LabTotal As Label
    Friend WithEvents LabBreakTime As Label
    Friend WithEvents NudBreakTime As NumericUpDown
    Friend WithEvents LabAnnualLeave As Label
    Friend WithEvents NudAnnualLeave As NumericUpDown
    Friend WithEvents LabCorrectionValue As Label
    Friend WithEvents NudCorrectionValue As NumericUpDown
    Friend WithEvents GbDatabase As GroupBox
    Friend WithEvents LabHost As Label
    Friend WithEvents TxtHost As TextBox
    Friend WithEvents LabPort As Label
    Friend WithEvents TxtPort As TextBox
    Friend WithEvents LabTimeout As Label
    Friend WithEvents NudTimeout As NumericUpDown
    Friend WithEvents LabUserName As Label
    Friend WithEvents TxtUserName As TextBox
    Friend WithEvents LabPassword As Label
    Friend WithEvents TxtPassword As TextBox
    Friend WithEvents LabDatabaseName As Label
    Friend WithEvents TxtDatabaseName As TextBox
    Friend WithEvents CmbState As ComboBox
    Friend WithEvents LabState As Label
    Friend WithEvents PicSettings As PictureBox
    Friend WithEvents LabMySQLConnector As Label
    Friend WithEvents ButPasswordVisible As Button
    Friend WithEvents LklTest As LinkLabel
    Friend WithEvents PicTest As PictureBox
    Friend WithEvents TtSettings As ToolTip
    Friend WithEvents LklBuyLizenz As LinkLabel
    Friend WithEvents WtbProgramSettingsAccept As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDatabaseSettingAccept As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPersonalSettingAccept As Wt3_Button.WorktimeButton
    Friend WithEvents LabExpExcelForm As Label
    Friend WithEvents CmbExpExcelForm As ComboBox
    Friend WithEvents PanInfo As Panel
    Friend WithEvents LabInfo As Label
End Class
