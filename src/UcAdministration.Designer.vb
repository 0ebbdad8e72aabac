<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAdministration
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
        Me.TlpAdministration = New System.Windows.Forms.TableLayoutPanel()
        Me.GbPublicHolidays = New System.Windows.Forms.GroupBox()
        Me.LabPublicHolidaysCount = New System.Windows.Forms.Label()
        Me.DgvPublicHolidays = New System.Windows.Forms.DataGridView()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.ButUpdatePublicHoliday = New System.Windows.Forms.Button()
        Me.ButNewPublicHoliday = New System.Windows.Forms.Button()
        Me.WtbGetPublicHolidays = New Wt3_Button.WorktimeButton()
        Me.GbExpenseRates = New System.Windows.Forms.GroupBox()
        Me.ButExcelExpenseRates = New System.Windows.Forms.Button()
        Me.ButUpdateExpenseRate = New System.Windows.Forms.Button()
        Me.ButNewExpenseRate = New System.Windows.Forms.Button()
        Me.DgvExpenseRates = New System.Windows.Forms.DataGridView()
        Me.WtbGetExpenseRates = New Wt3_Button.WorktimeButton()
        Me.GbUserRecords = New System.Windows.Forms.GroupBox()
        Me.WtbDeleteUserRecords = New Wt3_Button.WorktimeButton()
        Me.NudLimit = New System.Windows.Forms.NumericUpDown()
        Me.LabLimit = New System.Windows.Forms.Label()
        Me.DgvUserRecords = New System.Windows.Forms.DataGridView()
        Me.WtbGetUserRecords = New Wt3_Button.WorktimeButton()
        Me.GbFlatRatesOther = New System.Windows.Forms.GroupBox()
        Me.ButUpdateData = New System.Windows.Forms.Button()
        Me.NudReduction = New System.Windows.Forms.NumericUpDown()
        Me.LabReduction = New System.Windows.Forms.Label()
        Me.NudKm = New System.Windows.Forms.NumericUpDown()
        Me.LabKm = New System.Windows.Forms.Label()
        Me.NudBreakfast = New System.Windows.Forms.NumericUpDown()
        Me.LabBreakfast = New System.Windows.Forms.Label()
        Me.WtbGetData = New Wt3_Button.WorktimeButton()
        Me.TtAdministration = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlpAdministration.SuspendLayout()
        Me.GbPublicHolidays.SuspendLayout()
        CType(Me.DgvPublicHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbExpenseRates.SuspendLayout()
        CType(Me.DgvExpenseRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbUserRecords.SuspendLayout()
        CType(Me.NudLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvUserRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbFlatRatesOther.SuspendLayout()
        CType(Me.NudReduction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudKm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudBreakfast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpAdministration
        '
        Me.TlpAdministration.ColumnCount = 3
        Me.TlpAdministration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TlpAdministration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TlpAdministration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TlpAdministration.Controls.Add(Me.GbPublicHolidays, 1, 1)
        Me.TlpAdministration.Controls.Add(Me.GbExpenseRates, 0, 1)
        Me.TlpAdministration.Controls.Add(Me.GbUserRecords, 0, 0)
        Me.TlpAdministration.Controls.Add(Me.GbFlatRatesOther, 2, 1)
        Me.TlpAdministration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpAdministration.Location = New System.Drawing.Point(0, 0)
        Me.TlpAdministration.Name = "TlpAdministration"
        Me.TlpAdministration.RowCount = 2
        Me.TlpAdministration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpAdministration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpAdministration.Size = New System.Drawing.Size(1150, 600)
        Me.TlpAdministration.TabIndex = 0
        '
        'GbPublicHolidays
        '
        Me.GbPublicHolidays.Controls.Add(Me.LabPublicHolidaysCount)
        Me.GbPublicHolidays.Controls.Add(Me.DgvPublicHolidays)
        Me.GbPublicHolidays.Controls.Add(Me.CmbState)
        Me.GbPublicHolidays.Controls.Add(Me.ButUpdatePublicHoliday)
        Me.GbPublicHolidays.Controls.Add(Me.ButNewPublicHoliday)
        Me.GbPublicHolidays.Controls.Add(Me.WtbGetPublicHolidays)
        Me.GbPublicHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbPublicHolidays.Location = New System.Drawing.Point(520, 310)
        Me.GbPublicHolidays.Margin = New System.Windows.Forms.Padding(10)
        Me.GbPublicHolidays.Name = "GbPublicHolidays"
        Me.GbPublicHolidays.Size = New System.Drawing.Size(320, 280)
        Me.GbPublicHolidays.TabIndex = 2
        Me.GbPublicHolidays.TabStop = False
        Me.GbPublicHolidays.Text = "GbPublicHolidays"
        '
        'LabPublicHolidaysCount
        '
        Me.LabPublicHolidaysCount.BackColor = System.Drawing.SystemColors.Window
        Me.LabPublicHolidaysCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabPublicHolidaysCount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabPublicHolidaysCount.Location = New System.Drawing.Point(273, 61)
        Me.LabPublicHolidaysCount.Name = "LabPublicHolidaysCount"
        Me.LabPublicHolidaysCount.Size = New System.Drawing.Size(45, 28)
        Me.LabPublicHolidaysCount.TabIndex = 4
        Me.LabPublicHolidaysCount.Text = "0"
        Me.LabPublicHolidaysCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPublicHolidays
        '
        Me.DgvPublicHolidays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPublicHolidays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPublicHolidays.Location = New System.Drawing.Point(13, 97)
        Me.DgvPublicHolidays.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.DgvPublicHolidays.Name = "DgvPublicHolidays"
        Me.DgvPublicHolidays.Size = New System.Drawing.Size(294, 175)
        Me.DgvPublicHolidays.TabIndex = 5
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(13, 61)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(254, 28)
        Me.CmbState.TabIndex = 3
        '
        'ButUpdatePublicHoliday
        '
        Me.ButUpdatePublicHoliday.Image = My.Resources.Resources.update24
        Me.ButUpdatePublicHoliday.Location = New System.Drawing.Point(230, 26)
        Me.ButUpdatePublicHoliday.Name = "ButUpdatePublicHoliday"
        Me.ButUpdatePublicHoliday.Size = New System.Drawing.Size(30, 30)
        Me.ButUpdatePublicHoliday.TabIndex = 2
        Me.ButUpdatePublicHoliday.UseVisualStyleBackColor = True
        '
        'ButNewPublicHoliday
        '
        Me.ButNewPublicHoliday.Image = My.Resources.Resources.newrow24
        Me.ButNewPublicHoliday.Location = New System.Drawing.Point(194, 26)
        Me.ButNewPublicHoliday.Name = "ButNewPublicHoliday"
        Me.ButNewPublicHoliday.Size = New System.Drawing.Size(30, 30)
        Me.ButNewPublicHoliday.TabIndex = 1
        Me.ButNewPublicHoliday.UseVisualStyleBackColor = True
        '
        'WtbGetPublicHolidays
        '
        Me.WtbGetPublicHolidays.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbGetPublicHolidays.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetPublicHolidays.BorderSize = 2
        Me.WtbGetPublicHolidays.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetPublicHolidays.FlatAppearance.BorderSize = 2
        Me.WtbGetPublicHolidays.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbGetPublicHolidays.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbGetPublicHolidays.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbGetPublicHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbGetPublicHolidays.Location = New System.Drawing.Point(13, 27)
        Me.WtbGetPublicHolidays.Margin = New System.Windows.Forms.Padding(10, 5, 3, 5)
        Me.WtbGetPublicHolidays.Name = "WtbGetPublicHolidays"
        Me.WtbGetPublicHolidays.Size = New System.Drawing.Size(175, 28)
        Me.WtbGetPublicHolidays.TabIndex = 0
        Me.WtbGetPublicHolidays.Text = "WtbGetPublicHolidays"
        Me.WtbGetPublicHolidays.ToolTipText = Nothing
        Me.WtbGetPublicHolidays.UseVisualStyleBackColor = False
        '
        'GbExpenseRates
        '
        Me.GbExpenseRates.Controls.Add(Me.ButExcelExpenseRates)
        Me.GbExpenseRates.Controls.Add(Me.ButUpdateExpenseRate)
        Me.GbExpenseRates.Controls.Add(Me.ButNewExpenseRate)
        Me.GbExpenseRates.Controls.Add(Me.DgvExpenseRates)
        Me.GbExpenseRates.Controls.Add(Me.WtbGetExpenseRates)
        Me.GbExpenseRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbExpenseRates.Location = New System.Drawing.Point(20, 310)
        Me.GbExpenseRates.Margin = New System.Windows.Forms.Padding(20, 10, 10, 10)
        Me.GbExpenseRates.Name = "GbExpenseRates"
        Me.GbExpenseRates.Size = New System.Drawing.Size(480, 280)
        Me.GbExpenseRates.TabIndex = 1
        Me.GbExpenseRates.TabStop = False
        Me.GbExpenseRates.Text = "GbExpenseRates"
        '
        'ButExcelExpenseRates
        '
        Me.ButExcelExpenseRates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButExcelExpenseRates.Image = My.Resources.Resources.excel24
        Me.ButExcelExpenseRates.Location = New System.Drawing.Point(437, 26)
        Me.ButExcelExpenseRates.Name = "ButExcelExpenseRates"
        Me.ButExcelExpenseRates.Size = New System.Drawing.Size(30, 30)
        Me.ButExcelExpenseRates.TabIndex = 3
        Me.ButExcelExpenseRates.UseVisualStyleBackColor = True
        '
        'ButUpdateExpenseRate
        '
        Me.ButUpdateExpenseRate.Image = My.Resources.Resources.update24
        Me.ButUpdateExpenseRate.Location = New System.Drawing.Point(230, 26)
        Me.ButUpdateExpenseRate.Name = "ButUpdateExpenseRate"
        Me.ButUpdateExpenseRate.Size = New System.Drawing.Size(30, 30)
        Me.ButUpdateExpenseRate.TabIndex = 2
        Me.ButUpdateExpenseRate.UseVisualStyleBackColor = True
        '
        'ButNewExpenseRate
        '
        Me.ButNewExpenseRate.Image = My.Resources.Resources.newrow24
        Me.ButNewExpenseRate.Location = New System.Drawing.Point(194, 26)
        Me.ButNewExpenseRate.Name = "ButNewExpenseRate"
        Me.ButNewExpenseRate.Size = New System.Drawing.Size(30, 30)
        Me.ButNewExpenseRate.TabIndex = 1
        Me.ButNewExpenseRate.UseVisualStyleBackColor = True
        '
        'DgvExpenseRates
        '
        Me.DgvExpenseRates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvExpenseRates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvExpenseRates.Location = New System.Drawing.Point(13, 63)
        Me.DgvExpenseRates.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.DgvExpenseRates.Name = "DgvExpenseRates"
        Me.DgvExpenseRates.Size = New System.Drawing.Size(454, 209)
        Me.DgvExpenseRates.TabIndex = 4
        '
        'WtbGetExpenseRates
        '
        Me.WtbGetExpenseRates.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbGetExpenseRates.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetExpenseRates.BorderSize = 2
        Me.WtbGetExpenseRates.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetExpenseRates.FlatAppearance.BorderSize = 2
        Me.WtbGetExpenseRates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbGetExpenseRates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbGetExpenseRates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbGetExpenseRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbGetExpenseRates.Location = New System.Drawing.Point(13, 27)
        Me.WtbGetExpenseRates.Margin = New System.Windows.Forms.Padding(10, 5, 3, 5)
        Me.WtbGetExpenseRates.Name = "WtbGetExpenseRates"
        Me.WtbGetExpenseRates.Size = New System.Drawing.Size(175, 28)
        Me.WtbGetExpenseRates.TabIndex = 0
        Me.WtbGetExpenseRates.Text = "WtbGetExpenseRates"
        Me.WtbGetExpenseRates.ToolTipText = Nothing
        Me.WtbGetExpenseRates.UseVisualStyleBackColor = False
        '
        'GbUserRecords
        '
        Me.TlpAdministration.SetColumnSpan(Me.GbUserRecords, 3)
        Me.GbUserRecords.Controls.Add(Me.WtbDeleteUserRecords)
        Me.GbUserRecords.Controls.Add(Me.NudLimit)
        Me.GbUserRecords.Controls.Add(Me.LabLimit)
        Me.GbUserRecords.Controls.Add(Me.DgvUserRecords)
        Me.GbUserRecords.Controls.Add(Me.WtbGetUserRecords)
        Me.GbUserRecords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbUserRecords.Location = New System.Drawing.Point(20, 20)
        Me.GbUserRecords.Margin = New System.Windows.Forms.Padding(20, 20, 20, 10)
        Me.GbUserRecords.Name = "GbUserRecords"
        Me.GbUserRecords.Size = New System.Drawing.Size(1110, 270)
        Me.GbUserRecords.TabIndex = 0
        Me.GbUserRecords.TabStop = False
        Me.GbUserRecords.Text = "GbUserRecords"
        '
        'WtbDeleteUserRecords
        '
        Me.WtbDeleteUserRecords.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbDeleteUserRecords.BorderColor = System.Drawing.Color.Silver
        Me.WtbDeleteUserRecords.BorderSize = 2
        Me.WtbDeleteUserRecords.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbDeleteUserRecords.FlatAppearance.BorderSize = 2
        Me.WtbDeleteUserRecords.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbDeleteUserRecords.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbDeleteUserRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbDeleteUserRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbDeleteUserRecords.Location = New System.Drawing.Point(219, 27)
        Me.WtbDeleteUserRecords.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbDeleteUserRecords.Name = "WtbDeleteUserRecords"
        Me.WtbDeleteUserRecords.Size = New System.Drawing.Size(200, 28)
        Me.WtbDeleteUserRecords.TabIndex = 1
        Me.WtbDeleteUserRecords.Text = "WtbDeleteUserRecords"
        Me.WtbDeleteUserRecords.ToolTipText = Nothing
        Me.WtbDeleteUserRecords.UseVisualStyleBackColor = False
        '
        'NudLimit
        '
        Me.NudLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NudLimit.Location = New System.Drawing.Point(1032, 27)
        Me.NudLimit.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NudLimit.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NudLimit.Name = "NudLimit"
        Me.NudLimit.Size = New System.Drawing.Size(65, 26)
        Me.NudLimit.TabIndex = 3
        Me.NudLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudLimit.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LabLimit
        '
        Me.LabLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabLimit.AutoSize = True
        Me.LabLimit.Location = New System.Drawing.Point(925, 29)
        Me.LabLimit.Name = "LabLimit"
        Me.LabLimit.Size = New System.Drawing.Size(69, 20)
        Me.LabLimit.TabIndex = 2
        Me.LabLimit.Text = "LabLimit"
        '
        'DgvUserRecords
        '
        Me.DgvUserRecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvUserRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvUserRecords.Location = New System.Drawing.Point(13, 63)
        Me.DgvUserRecords.Margin = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.DgvUserRecords.Name = "DgvUserRecords"
        Me.DgvUserRecords.Size = New System.Drawing.Size(1084, 194)
        Me.DgvUserRecords.TabIndex = 4
        '
        'WtbGetUserRecords
        '
        Me.WtbGetUserRecords.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbGetUserRecords.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetUserRecords.BorderSize = 2
        Me.WtbGetUserRecords.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetUserRecords.FlatAppearance.BorderSize = 2
        Me.WtbGetUserRecords.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbGetUserRecords.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbGetUserRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbGetUserRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbGetUserRecords.Location = New System.Drawing.Point(13, 27)
        Me.WtbGetUserRecords.Margin = New System.Windows.Forms.Padding(10, 5, 3, 5)
        Me.WtbGetUserRecords.Name = "WtbGetUserRecords"
        Me.WtbGetUserRecords.Size = New System.Drawing.Size(200, 28)
        Me.WtbGetUserRecords.TabIndex = 0
        Me.WtbGetUserRecords.Text = "WtbGetUserRecords"
        Me.WtbGetUserRecords.ToolTipText = Nothing
        Me.WtbGetUserRecords.UseVisualStyleBackColor = False
        '
        'GbFlatRatesOther
        '
        Me.GbFlatRatesOther.Controls.Add(Me.ButUpdateData)
        Me.GbFlatRatesOther.Controls.Add(Me.NudKm)
        Me.GbFlatRatesOther.Controls.Add(Me.LabKm)
        Me.GbFlatRatesOther.Controls.Add(Me.NudReduction)
        Me.GbFlatRatesOther.Controls.Add(Me.LabReduction)
        Me.GbFlatRatesOther.Controls.Add(Me.NudBreakfast)
        Me.GbFlatRatesOther.Controls.Add(Me.LabBreakfast)
        Me.GbFlatRatesOther.Controls.Add(Me.WtbGetData)
        Me.GbFlatRatesOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbFlatRatesOther.Location = New System.Drawing.Point(860, 310)
        Me.GbFlatRatesOther.Margin = New System.Windows.Forms.Padding(10, 10, 20, 10)
        Me.GbFlatRatesOther.Name = "GbFlatRatesOther"
        Me.GbFlatRatesOther.Size = New System.Drawing.Size(270, 280)
        Me.GbFlatRatesOther.TabIndex = 3
        Me.GbFlatRatesOther.TabStop = False
        Me.GbFlatRatesOther.Text = "GbFlatRatesOther"
        '
        'ButUpdateData
        '
        Me.ButUpdateData.Image = My.Resources.Resources.update24
        Me.ButUpdateData.Location = New System.Drawing.Point(194, 26)
        Me.ButUpdateData.Name = "ButUpdateData"
        Me.ButUpdateData.Size = New System.Drawing.Size(30, 30)
        Me.ButUpdateData.TabIndex = 1
        Me.ButUpdateData.UseVisualStyleBackColor = True
        '
        'NudReduction
        '
        Me.NudReduction.DecimalPlaces = 2
        Me.NudReduction.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudReduction.Location = New System.Drawing.Point(180, 101)
        Me.NudReduction.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.NudReduction.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NudReduction.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NudReduction.Name = "NudReduction"
        Me.NudReduction.Size = New System.Drawing.Size(75, 26)
        Me.NudReduction.TabIndex = 5
        Me.NudReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabReduction
        '
        Me.LabReduction.AutoSize = True
        Me.LabReduction.Location = New System.Drawing.Point(13, 103)
        Me.LabReduction.Margin = New System.Windows.Forms.Padding(10, 10, 5, 10)
        Me.LabReduction.Name = "LabReduction"
        Me.LabReduction.Size = New System.Drawing.Size(109, 20)
        Me.LabReduction.TabIndex = 4
        Me.LabReduction.Text = "LabReduction"
        '
        'NudKm
        '
        Me.NudKm.DecimalPlaces = 2
        Me.NudKm.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudKm.Location = New System.Drawing.Point(180, 141)
        Me.NudKm.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.NudKm.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NudKm.Name = "NudKm"
        Me.NudKm.Size = New System.Drawing.Size(75, 26)
        Me.NudKm.TabIndex = 7
        Me.NudKm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabKm
        '
        Me.LabKm.AutoSize = True
        Me.LabKm.Location = New System.Drawing.Point(13, 143)
        Me.LabKm.Margin = New System.Windows.Forms.Padding(10, 10, 5, 10)
        Me.LabKm.Name = "LabKm"
        Me.LabKm.Size = New System.Drawing.Size(59, 20)
        Me.LabKm.TabIndex = 6
        Me.LabKm.Text = "LabKm"
        '
        'NudBreakfast
        '
        Me.NudBreakfast.DecimalPlaces = 2
        Me.NudBreakfast.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudBreakfast.Location = New System.Drawing.Point(180, 61)
        Me.NudBreakfast.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.NudBreakfast.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NudBreakfast.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NudBreakfast.Name = "NudBreakfast"
        Me.NudBreakfast.Size = New System.Drawing.Size(75, 26)
        Me.NudBreakfast.TabIndex = 3
        Me.NudBreakfast.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabBreakfast
        '
        Me.LabBreakfast.AutoSize = True
        Me.LabBreakfast.Location = New System.Drawing.Point(13, 63)
        Me.LabBreakfast.Margin = New System.Windows.Forms.Padding(10, 5, 5, 10)
        Me.LabBreakfast.Name = "LabBreakfast"
        Me.LabBreakfast.Size = New System.Drawing.Size(105, 20)
        Me.LabBreakfast.TabIndex = 2
        Me.LabBreakfast.Text = "LabBreakfast"
        '
        'WtbGetData
        '
        Me.WtbGetData.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbGetData.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetData.BorderSize = 2
        Me.WtbGetData.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbGetData.FlatAppearance.BorderSize = 2
        Me.WtbGetData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbGetData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbGetData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbGetData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbGetData.Location = New System.Drawing.Point(13, 27)
        Me.WtbGetData.Margin = New System.Windows.Forms.Padding(10, 5, 3, 5)
        Me.WtbGetData.Name = "WtbGetData"
        Me.WtbGetData.Size = New System.Drawing.Size(175, 28)
        Me.WtbGetData.TabIndex = 0
        Me.WtbGetData.Text = "WtbGetData"
        Me.WtbGetData.ToolTipText = Nothing
        Me.WtbGetData.UseVisualStyleBackColor = False
        '
        'UcAdministration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpAdministration)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcAdministration"
        Me.Size = New System.Drawing.Size(1150, 600)
        Me.TlpAdministration.ResumeLayout(False)
        Me.GbPublicHolidays.ResumeLayout(False)
        CType(Me.DgvPublicHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbExpenseRates.ResumeLayout(False)
        CType(Me.DgvExpenseRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbUserRecords.ResumeLayout(False)
        Me.GbUserRecords.PerformLayout()
        CType(Me.NudLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvUserRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbFlatRatesOther.ResumeLayout(False)
        Me.GbFlatRatesOther.PerformLayout()
        CType(Me.NudReduction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudKm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudBreakfast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpAdministration As TableLayoutPanel
    Friend WithEvents GbUserRecords As GroupBox
    Friend WithEvents DgvUserRecords As DataGridView
    Friend WithEvents LabLimit As Label
    Friend WithEvents NudLimit As NumericUpDown
    Friend WithEvents GbExpenseRates As GroupBox
    Friend WithEvents DgvExpenseRates As DataGridView
    Friend WithEvents ButNewExpenseRate As Button
    Friend WithEvents TtAdministration As ToolTip
    Friend WithEvents ButUpdateExpenseRate As Button
    Friend WithEvents GbPublicHolidays As GroupBox
    Friend WithEvents ButNewPublicHoliday As Button
    Friend WithEvents ButUpdatePublicHoliday As Button
    Friend WithEvents CmbState As ComboBox
    Friend WithEvents DgvPublicHolidays As DataGridView
    Friend WithEvents GbFlatRatesOther As GroupBox
    Friend WithEvents LabBreakfast As Label
    Friend WithEvents NudBreakfast As NumericUpDown
    Friend WithEvents LabKm As Label
    Friend WithEvents NudKm As NumericUpDown
    Friend WithEvents NudReduction As NumericUpDown
    Friend WithEvents LabReduction As Label
    Friend WithEvents ButUpdateData As Button
    Friend WithEvents ButExcelExpenseRates As Button
    Friend WithEvents LabPublicHolidaysCount As Label
    Friend WithEvents WtbGetUserRecords As Wt3_Button.WorktimeButton
    Friend WithEvents WtbGetExpenseRates As Wt3_Button.WorktimeButton
    Friend WithEvents WtbGetPublicHolidays As Wt3_Button.WorktimeButton
    Friend WithEvents WtbGetData As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDeleteUserRecords As Wt3_Button.WorktimeButton
End Class
