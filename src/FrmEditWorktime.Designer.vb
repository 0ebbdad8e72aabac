<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditWorktime
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabDate = New System.Windows.Forms.Label()
        Me.DtpDate = New System.Windows.Forms.DateTimePicker()
        Me.PanDayTyp = New System.Windows.Forms.Panel()
        Me.ChbShortTimeWork = New System.Windows.Forms.CheckBox()
        Me.ChbReduceOvertime = New System.Windows.Forms.CheckBox()
        Me.ChbSick = New System.Windows.Forms.CheckBox()
        Me.ChbSpecialLeave = New System.Windows.Forms.CheckBox()
        Me.ChbOneDayHoliday = New System.Windows.Forms.CheckBox()
        Me.ChbHalfDayHoliday = New System.Windows.Forms.CheckBox()
        Me.ChbWorkingDay = New System.Windows.Forms.CheckBox()
        Me.ChbOwnHoliday = New System.Windows.Forms.CheckBox()
        Me.ChbSunday = New System.Windows.Forms.CheckBox()
        Me.ChbSaturday = New System.Windows.Forms.CheckBox()
        Me.LabWeekend = New System.Windows.Forms.Label()
        Me.ChbPublicHoliday = New System.Windows.Forms.CheckBox()
        Me.TtEditWorktime = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanWorkingHours = New System.Windows.Forms.Panel()
        Me.LlDeleteNote = New System.Windows.Forms.LinkLabel()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LabNote = New System.Windows.Forms.Label()
        Me.WtbStandard = New Wt3_Button.WorktimeButton()
        Me.PicDayTyp = New System.Windows.Forms.PictureBox()
        Me.NudBreakTime = New System.Windows.Forms.NumericUpDown()
        Me.LabBreakTime = New System.Windows.Forms.Label()
        Me.LabEnd = New System.Windows.Forms.Label()
        Me.LabFrom = New System.Windows.Forms.Label()
        Me.LabWorktime = New System.Windows.Forms.Label()
        Me.GbDetails = New System.Windows.Forms.GroupBox()
        Me.LabDPercentage = New System.Windows.Forms.Label()
        Me.LabDE200 = New System.Windows.Forms.Label()
        Me.LabDE100 = New System.Windows.Forms.Label()
        Me.LabDE050 = New System.Windows.Forms.Label()
        Me.LabDE025 = New System.Windows.Forms.Label()
        Me.LabD200 = New System.Windows.Forms.Label()
        Me.LabD100 = New System.Windows.Forms.Label()
        Me.LabD050 = New System.Windows.Forms.Label()
        Me.LabD025 = New System.Windows.Forms.Label()
        Me.LabDEOvertime = New System.Windows.Forms.Label()
        Me.LabDOvertime = New System.Windows.Forms.Label()
        Me.LabDEWorkTime = New System.Windows.Forms.Label()
        Me.LabDEEnd = New System.Windows.Forms.Label()
        Me.LabDEFrom = New System.Windows.Forms.Label()
        Me.LabDWorktime = New System.Windows.Forms.Label()
        Me.LabDEDayType = New System.Windows.Forms.Label()
        Me.LabDDayType = New System.Windows.Forms.Label()
        Me.LabDEDate = New System.Windows.Forms.Label()
        Me.LabDEDay = New System.Windows.Forms.Label()
        Me.LabDEKw = New System.Windows.Forms.Label()
        Me.LabDDate = New System.Windows.Forms.Label()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        Me.WtbSaveClose = New Wt3_Button.WorktimeButton()
        Me.WtbSaveNew = New Wt3_Button.WorktimeButton()
        Me.ClEnd = New Worktime_3.ClTimebox()
        Me.ClFrom = New Worktime_3.ClTimebox()
        Me.PanDayTyp.SuspendLayout()
        Me.PanWorkingHours.SuspendLayout()
        CType(Me.PicDayTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudBreakTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabDate
        '
        Me.LabDate.AutoSize = True
        Me.LabDate.Location = New System.Drawing.Point(5, 10)
        Me.LabDate.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
        Me.LabDate.Name = "LabDate"
        Me.LabDate.Size = New System.Drawing.Size(71, 20)
        Me.LabDate.TabIndex = 0
        Me.LabDate.Text = "LabDate"
        '
        'DtpDate
        '
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDate.Location = New System.Drawing.Point(74, 7)
        Me.DtpDate.Margin = New System.Windows.Forms.Padding(5)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(125, 26)
        Me.DtpDate.TabIndex = 1
        '
        'PanDayTyp
        '
        Me.PanDayTyp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanDayTyp.Controls.Add(Me.ChbShortTimeWork)
        Me.PanDayTyp.Controls.Add(Me.ChbReduceOvertime)
        Me.PanDayTyp.Controls.Add(Me.ChbSick)
        Me.PanDayTyp.Controls.Add(Me.ChbSpecialLeave)
        Me.PanDayTyp.Controls.Add(Me.ChbOneDayHoliday)
        Me.PanDayTyp.Controls.Add(Me.ChbHalfDayHoliday)
        Me.PanDayTyp.Controls.Add(Me.ChbWorkingDay)
        Me.PanDayTyp.Controls.Add(Me.ChbOwnHoliday)
        Me.PanDayTyp.Controls.Add(Me.ChbSunday)
        Me.PanDayTyp.Controls.Add(Me.ChbSaturday)
        Me.PanDayTyp.Controls.Add(Me.LabWeekend)
        Me.PanDayTyp.Controls.Add(Me.ChbPublicHoliday)
        Me.PanDayTyp.Location = New System.Drawing.Point(19, 14)
        Me.PanDayTyp.Margin = New System.Windows.Forms.Padding(10, 5, 3, 5)
        Me.PanDayTyp.Name = "PanDayTyp"
        Me.PanDayTyp.Size = New System.Drawing.Size(206, 420)
        Me.PanDayTyp.TabIndex = 1
        '
        'ChbShortTimeWork
        '
        Me.ChbShortTimeWork.AutoSize = True
        Me.ChbShortTimeWork.Location = New System.Drawing.Point(10, 350)
        Me.ChbShortTimeWork.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbShortTimeWork.Name = "ChbShortTimeWork"
        Me.ChbShortTimeWork.Size = New System.Drawing.Size(167, 24)
        Me.ChbShortTimeWork.TabIndex = 11
        Me.ChbShortTimeWork.Text = "ChbShortTimeWork"
        Me.ChbShortTimeWork.UseVisualStyleBackColor = True
        '
        'ChbReduceOvertime
        '
        Me.ChbReduceOvertime.AutoSize = True
        Me.ChbReduceOvertime.Location = New System.Drawing.Point(10, 320)
        Me.ChbReduceOvertime.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbReduceOvertime.Name = "ChbReduceOvertime"
        Me.ChbReduceOvertime.Size = New System.Drawing.Size(176, 24)
        Me.ChbReduceOvertime.TabIndex = 10
        Me.ChbReduceOvertime.Text = "ChbReduceOvertime"
        Me.ChbReduceOvertime.UseVisualStyleBackColor = True
        '
        'ChbSick
        '
        Me.ChbSick.AutoSize = True
        Me.ChbSick.Location = New System.Drawing.Point(10, 290)
        Me.ChbSick.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbSick.Name = "ChbSick"
        Me.ChbSick.Size = New System.Drawing.Size(87, 24)
        Me.ChbSick.TabIndex = 9
        Me.ChbSick.Text = "ChbSick"
        Me.ChbSick.UseVisualStyleBackColor = True
        '
        'ChbSpecialLeave
        '
        Me.ChbSpecialLeave.AutoSize = True
        Me.ChbSpecialLeave.Location = New System.Drawing.Point(10, 260)
        Me.ChbSpecialLeave.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbSpecialLeave.Name = "ChbSpecialLeave"
        Me.ChbSpecialLeave.Size = New System.Drawing.Size(152, 24)
        Me.ChbSpecialLeave.TabIndex = 8
        Me.ChbSpecialLeave.Text = "ChbSpecialLeave"
        Me.ChbSpecialLeave.UseVisualStyleBackColor = True
        '
        'ChbOneDayHoliday
        '
        Me.ChbOneDayHoliday.AutoSize = True
        Me.ChbOneDayHoliday.Location = New System.Drawing.Point(10, 230)
        Me.ChbOneDayHoliday.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbOneDayHoliday.Name = "ChbOneDayHoliday"
        Me.ChbOneDayHoliday.Size = New System.Drawing.Size(167, 24)
        Me.ChbOneDayHoliday.TabIndex = 7
        Me.ChbOneDayHoliday.Text = "ChbOneDayHoliday"
        Me.ChbOneDayHoliday.UseVisualStyleBackColor = True
        '
        'ChbHalfDayHoliday
        '
        Me.ChbHalfDayHoliday.AutoSize = True
        Me.ChbHalfDayHoliday.Location = New System.Drawing.Point(10, 200)
        Me.ChbHalfDayHoliday.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbHalfDayHoliday.Name = "ChbHalfDayHoliday"
        Me.ChbHalfDayHoliday.Size = New System.Drawing.Size(166, 24)
        Me.ChbHalfDayHoliday.TabIndex = 6
        Me.ChbHalfDayHoliday.Text = "ChbHalfDayHoliday"
        Me.ChbHalfDayHoliday.UseVisualStyleBackColor = True
        '
        'ChbWorkingDay
        '
        Me.ChbWorkingDay.AutoSize = True
        Me.ChbWorkingDay.Location = New System.Drawing.Point(10, 170)
        Me.ChbWorkingDay.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbWorkingDay.Name = "ChbWorkingDay"
        Me.ChbWorkingDay.Size = New System.Drawing.Size(143, 24)
        Me.ChbWorkingDay.TabIndex = 5
        Me.ChbWorkingDay.Text = "ChbWorkingDay"
        Me.ChbWorkingDay.UseVisualStyleBackColor = True
        '
        'ChbOwnHoliday
        '
        Me.ChbOwnHoliday.AutoSize = True
        Me.ChbOwnHoliday.Location = New System.Drawing.Point(10, 140)
        Me.ChbOwnHoliday.Margin = New System.Windows.Forms.Padding(10, 3, 5, 3)
        Me.ChbOwnHoliday.Name = "ChbOwnHoliday"
        Me.ChbOwnHoliday.Size = New System.Drawing.Size(141, 24)
        Me.ChbOwnHoliday.TabIndex = 4
        Me.ChbOwnHoliday.Text = "ChbOwnHoliday"
        Me.ChbOwnHoliday.UseVisualStyleBackColor = True
        '
        'ChbSunday
        '
        Me.ChbSunday.AutoSize = True
        Me.ChbSunday.Location = New System.Drawing.Point(20, 110)
        Me.ChbSunday.Margin = New System.Windows.Forms.Padding(20, 3, 5, 3)
        Me.ChbSunday.Name = "ChbSunday"
        Me.ChbSunday.Size = New System.Drawing.Size(111, 24)
        Me.ChbSunday.TabIndex = 3
        Me.ChbSunday.Text = "ChbSunday"
        Me.ChbSunday.UseVisualStyleBackColor = True
        '
        'ChbSaturday
        '
        Me.ChbSaturday.AutoSize = True
        Me.ChbSaturday.Location = New System.Drawing.Point(20, 80)
        Me.ChbSaturday.Margin = New System.Windows.Forms.Padding(20, 3, 5, 3)
        Me.ChbSaturday.Name = "ChbSaturday"
        Me.ChbSaturday.Size = New System.Drawing.Size(121, 24)
        Me.ChbSaturday.TabIndex = 2
        Me.ChbSaturday.Text = "ChbSaturday"
        Me.ChbSaturday.UseVisualStyleBackColor = True
        '
        'LabWeekend
        '
        Me.LabWeekend.AutoSize = True
        Me.LabWeekend.Location = New System.Drawing.Point(5, 54)
        Me.LabWeekend.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LabWeekend.Name = "LabWeekend"
        Me.LabWeekend.Size = New System.Drawing.Size(104, 20)
        Me.LabWeekend.TabIndex = 1
        Me.LabWeekend.Text = "LabWeekend"
        '
        'ChbPublicHoliday
        '
        Me.ChbPublicHoliday.AutoSize = True
        Me.ChbPublicHoliday.Location = New System.Drawing.Point(10, 24)
        Me.ChbPublicHoliday.Margin = New System.Windows.Forms.Padding(10, 10, 5, 3)
        Me.ChbPublicHoliday.Name = "ChbPublicHoliday"
        Me.ChbPublicHoliday.Size = New System.Drawing.Size(151, 24)
        Me.ChbPublicHoliday.TabIndex = 0
        Me.ChbPublicHoliday.Text = "ChbPublicHoliday"
        Me.ChbPublicHoliday.UseVisualStyleBackColor = True
        '
        'PanWorkingHours
        '
        Me.PanWorkingHours.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanWorkingHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanWorkingHours.Controls.Add(Me.LlDeleteNote)
        Me.PanWorkingHours.Controls.Add(Me.TxtNote)
        Me.PanWorkingHours.Controls.Add(Me.LabNote)
        Me.PanWorkingHours.Controls.Add(Me.WtbStandard)
        Me.PanWorkingHours.Controls.Add(Me.PicDayTyp)
        Me.PanWorkingHours.Controls.Add(Me.NudBreakTime)
        Me.PanWorkingHours.Controls.Add(Me.LabBreakTime)
        Me.PanWorkingHours.Controls.Add(Me.ClEnd)
        Me.PanWorkingHours.Controls.Add(Me.LabEnd)
        Me.PanWorkingHours.Controls.Add(Me.ClFrom)
        Me.PanWorkingHours.Controls.Add(Me.LabFrom)
        Me.PanWorkingHours.Controls.Add(Me.LabWorktime)
        Me.PanWorkingHours.Controls.Add(Me.DtpDate)
        Me.PanWorkingHours.Controls.Add(Me.LabDate)
        Me.PanWorkingHours.Location = New System.Drawing.Point(231, 14)
        Me.PanWorkingHours.Margin = New System.Windows.Forms.Padding(3, 5, 10, 5)
        Me.PanWorkingHours.Name = "PanWorkingHours"
        Me.PanWorkingHours.Size = New System.Drawing.Size(294, 260)
        Me.PanWorkingHours.TabIndex = 2
        '
        'LlDeleteNote
        '
        Me.LlDeleteNote.AutoSize = True
        Me.LlDeleteNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlDeleteNote.Location = New System.Drawing.Point(190, 200)
        Me.LlDeleteNote.Name = "LlDeleteNote"
        Me.LlDeleteNote.Size = New System.Drawing.Size(86, 16)
        Me.LlDeleteNote.TabIndex = 11
        Me.LlDeleteNote.TabStop = True
        Me.LlDeleteNote.Text = "LlDeleteNote"
        '
        'TxtNote
        '
        Me.TxtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtNote.Location = New System.Drawing.Point(5, 224)
        Me.TxtNote.Margin = New System.Windows.Forms.Padding(5, 2, 5, 5)
        Me.TxtNote.MaxLength = 100
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(282, 26)
        Me.TxtNote.TabIndex = 12
        '
        'LabNote
        '
        Me.LabNote.AutoSize = True
        Me.LabNote.Location = New System.Drawing.Point(5, 200)
        Me.LabNote.Margin = New System.Windows.Forms.Padding(5, 25, 5, 2)
        Me.LabNote.Name = "LabNote"
        Me.LabNote.Size = New System.Drawing.Size(70, 20)
        Me.LabNote.TabIndex = 10
        Me.LabNote.Text = "LabNote"
        '
        'WtbStandard
        '
        Me.WtbStandard.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbStandard.BorderColor = System.Drawing.Color.Silver
        Me.WtbStandard.BorderSize = 2
        Me.WtbStandard.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbStandard.FlatAppearance.BorderSize = 2
        Me.WtbStandard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbStandard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbStandard.Location = New System.Drawing.Point(205, 87)
        Me.WtbStandard.Name = "WtbStandard"
        Me.WtbStandard.Size = New System.Drawing.Size(75, 28)
        Me.WtbStandard.TabIndex = 9
        Me.WtbStandard.Text = "WtbStandard"
        Me.WtbStandard.ToolTipText = Nothing
        Me.WtbStandard.UseVisualStyleBackColor = False
        '
        'PicDayTyp
        '
        Me.PicDayTyp.Location = New System.Drawing.Point(218, 122)
        Me.PicDayTyp.Name = "PicDayTyp"
        Me.PicDayTyp.Size = New System.Drawing.Size(48, 48)
        Me.PicDayTyp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicDayTyp.TabIndex = 4
        Me.PicDayTyp.TabStop = False
        '
        'NudBreakTime
        '
        Me.NudBreakTime.DecimalPlaces = 2
        Me.NudBreakTime.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NudBreakTime.Location = New System.Drawing.Point(134, 148)
        Me.NudBreakTime.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudBreakTime.Name = "NudBreakTime"
        Me.NudBreakTime.Size = New System.Drawing.Size(65, 26)
        Me.NudBreakTime.TabIndex = 7
        Me.NudBreakTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabBreakTime
        '
        Me.LabBreakTime.AutoSize = True
        Me.LabBreakTime.Location = New System.Drawing.Point(5, 150)
        Me.LabBreakTime.Margin = New System.Windows.Forms.Padding(5)
        Me.LabBreakTime.Name = "LabBreakTime"
        Me.LabBreakTime.Size = New System.Drawing.Size(112, 20)
        Me.LabBreakTime.TabIndex = 8
        Me.LabBreakTime.Text = "LabBreakTime"
        '
        'LabEnd
        '
        Me.LabEnd.AutoSize = True
        Me.LabEnd.Location = New System.Drawing.Point(5, 120)
        Me.LabEnd.Margin = New System.Windows.Forms.Padding(5)
        Me.LabEnd.Name = "LabEnd"
        Me.LabEnd.Size = New System.Drawing.Size(65, 20)
        Me.LabEnd.TabIndex = 6
        Me.LabEnd.Text = "LabEnd"
        '
        'LabFrom
        '
        Me.LabFrom.AutoSize = True
        Me.LabFrom.Location = New System.Drawing.Point(5, 90)
        Me.LabFrom.Margin = New System.Windows.Forms.Padding(5)
        Me.LabFrom.Name = "LabFrom"
        Me.LabFrom.Size = New System.Drawing.Size(73, 20)
        Me.LabFrom.TabIndex = 3
        Me.LabFrom.Text = "LabFrom"
        '
        'LabWorktime
        '
        Me.LabWorktime.AutoSize = True
        Me.LabWorktime.Location = New System.Drawing.Point(5, 60)
        Me.LabWorktime.Margin = New System.Windows.Forms.Padding(5, 15, 5, 3)
        Me.LabWorktime.Name = "LabWorktime"
        Me.LabWorktime.Size = New System.Drawing.Size(103, 20)
        Me.LabWorktime.TabIndex = 2
        Me.LabWorktime.Text = "LabWorktime"
        '
        'GbDetails
        '
        Me.GbDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbDetails.Controls.Add(Me.LabDPercentage)
        Me.GbDetails.Controls.Add(Me.LabDE200)
        Me.GbDetails.Controls.Add(Me.LabDE100)
        Me.GbDetails.Controls.Add(Me.LabDE050)
        Me.GbDetails.Controls.Add(Me.LabDE025)
        Me.GbDetails.Controls.Add(Me.LabD200)
        Me.GbDetails.Controls.Add(Me.LabD100)
        Me.GbDetails.Controls.Add(Me.LabD050)
        Me.GbDetails.Controls.Add(Me.LabD025)
        Me.GbDetails.Controls.Add(Me.LabDEOvertime)
        Me.GbDetails.Controls.Add(Me.LabDOvertime)
        Me.GbDetails.Controls.Add(Me.LabDEWorkTime)
        Me.GbDetails.Controls.Add(Me.LabDEEnd)
        Me.GbDetails.Controls.Add(Me.LabDEFrom)
        Me.GbDetails.Controls.Add(Me.LabDWorktime)
        Me.GbDetails.Controls.Add(Me.LabDEDayType)
        Me.GbDetails.Controls.Add(Me.LabDDayType)
        Me.GbDetails.Controls.Add(Me.LabDEDate)
        Me.GbDetails.Controls.Add(Me.LabDEDay)
        Me.GbDetails.Controls.Add(Me.LabDEKw)
        Me.GbDetails.Controls.Add(Me.LabDDate)
        Me.GbDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbDetails.Location = New System.Drawing.Point(231, 282)
        Me.GbDetails.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.GbDetails.Name = "GbDetails"
        Me.GbDetails.Size = New System.Drawing.Size(294, 152)
        Me.GbDetails.TabIndex = 3
        Me.GbDetails.TabStop = False
        Me.GbDetails.Text = "GbDetails"
        '
        'LabDPercentage
        '
        Me.LabDPercentage.AutoSize = True
        Me.LabDPercentage.Location = New System.Drawing.Point(6, 125)
        Me.LabDPercentage.Margin = New System.Windows.Forms.Padding(3)
        Me.LabDPercentage.Name = "LabDPercentage"
        Me.LabDPercentage.Size = New System.Drawing.Size(110, 16)
        Me.LabDPercentage.TabIndex = 16
        Me.LabDPercentage.Text = "LabDPercentage"
        '
        'LabDE200
        '
        Me.LabDE200.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDE200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDE200.Location = New System.Drawing.Point(241, 125)
        Me.LabDE200.Margin = New System.Windows.Forms.Padding(1)
        Me.LabDE200.Name = "LabDE200"
        Me.LabDE200.Size = New System.Drawing.Size(45, 19)
        Me.LabDE200.TabIndex = 20
        Me.LabDE200.Text = "0,00"
        Me.LabDE200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDE100
        '
        Me.LabDE100.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDE100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDE100.Location = New System.Drawing.Point(194, 125)
        Me.LabDE100.Margin = New System.Windows.Forms.Padding(1)
        Me.LabDE100.Name = "LabDE100"
        Me.LabDE100.Size = New System.Drawing.Size(45, 19)
        Me.LabDE100.TabIndex = 19
        Me.LabDE100.Text = "0,00"
        Me.LabDE100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDE050
        '
        Me.LabDE050.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDE050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDE050.Location = New System.Drawing.Point(147, 125)
        Me.LabDE050.Margin = New System.Windows.Forms.Padding(1)
        Me.LabDE050.Name = "LabDE050"
        Me.LabDE050.Size = New System.Drawing.Size(45, 19)
        Me.LabDE050.TabIndex = 18
        Me.LabDE050.Text = "0,00"
        Me.LabDE050.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDE025
        '
        Me.LabDE025.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDE025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDE025.Location = New System.Drawing.Point(100, 125)
        Me.LabDE025.Margin = New System.Windows.Forms.Padding(1)
        Me.LabDE025.Name = "LabDE025"
        Me.LabDE025.Size = New System.Drawing.Size(45, 19)
        Me.LabDE025.TabIndex = 17
        Me.LabDE025.Text = "0,00"
        Me.LabDE025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabD200
        '
        Me.LabD200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabD200.Location = New System.Drawing.Point(242, 110)
        Me.LabD200.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.LabD200.Name = "LabD200"
        Me.LabD200.Size = New System.Drawing.Size(45, 14)
        Me.LabD200.TabIndex = 15
        Me.LabD200.Text = "200%"
        Me.LabD200.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabD100
        '
        Me.LabD100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabD100.Location = New System.Drawing.Point(195, 110)
        Me.LabD100.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.LabD100.Name = "LabD100"
        Me.LabD100.Size = New System.Drawing.Size(45, 14)
        Me.LabD100.TabIndex = 14
        Me.LabD100.Text = "100%"
        Me.LabD100.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabD050
        '
        Me.LabD050.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabD050.Location = New System.Drawing.Point(148, 110)
        Me.LabD050.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.LabD050.Name = "LabD050"
        Me.LabD050.Size = New System.Drawing.Size(45, 14)
        Me.LabD050.TabIndex = 13
        Me.LabD050.Text = "50%"
        Me.LabD050.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabD025
        '
        Me.LabD025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabD025.Location = New System.Drawing.Point(102, 110)
        Me.LabD025.Margin = New System.Windows.Forms.Padding(3, 2, 1, 1)
        Me.LabD025.Name = "LabD025"
        Me.LabD025.Size = New System.Drawing.Size(45, 14)
        Me.LabD025.TabIndex = 12
        Me.LabD025.Text = "25%"
        Me.LabD025.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabDEOvertime
        '
        Me.LabDEOvertime.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEOvertime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEOvertime.Location = New System.Drawing.Point(241, 84)
        Me.LabDEOvertime.Name = "LabDEOvertime"
        Me.LabDEOvertime.Size = New System.Drawing.Size(45, 19)
        Me.LabDEOvertime.TabIndex = 11
        Me.LabDEOvertime.Text = "0,00"
        Me.LabDEOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDOvertime
        '
        Me.LabDOvertime.AutoSize = True
        Me.LabDOvertime.Location = New System.Drawing.Point(6, 84)
        Me.LabDOvertime.Margin = New System.Windows.Forms.Padding(3)
        Me.LabDOvertime.Name = "LabDOvertime"
        Me.LabDOvertime.Size = New System.Drawing.Size(94, 16)
        Me.LabDOvertime.TabIndex = 10
        Me.LabDOvertime.Text = "LabDOvertime"
        '
        'LabDEWorkTime
        '
        Me.LabDEWorkTime.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEWorkTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEWorkTime.Location = New System.Drawing.Point(241, 62)
        Me.LabDEWorkTime.Name = "LabDEWorkTime"
        Me.LabDEWorkTime.Size = New System.Drawing.Size(45, 19)
        Me.LabDEWorkTime.TabIndex = 9
        Me.LabDEWorkTime.Text = "20,00"
        Me.LabDEWorkTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDEEnd
        '
        Me.LabDEEnd.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEEnd.Location = New System.Drawing.Point(151, 62)
        Me.LabDEEnd.Name = "LabDEEnd"
        Me.LabDEEnd.Size = New System.Drawing.Size(45, 19)
        Me.LabDEEnd.TabIndex = 8
        Me.LabDEEnd.Text = "24:00"
        Me.LabDEEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDEFrom
        '
        Me.LabDEFrom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEFrom.Location = New System.Drawing.Point(100, 62)
        Me.LabDEFrom.Name = "LabDEFrom"
        Me.LabDEFrom.Size = New System.Drawing.Size(45, 19)
        Me.LabDEFrom.TabIndex = 7
        Me.LabDEFrom.Text = "00:00"
        Me.LabDEFrom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDWorktime
        '
        Me.LabDWorktime.AutoSize = True
        Me.LabDWorktime.Location = New System.Drawing.Point(6, 62)
        Me.LabDWorktime.Margin = New System.Windows.Forms.Padding(3)
        Me.LabDWorktime.Name = "LabDWorktime"
        Me.LabDWorktime.Size = New System.Drawing.Size(97, 16)
        Me.LabDWorktime.TabIndex = 6
        Me.LabDWorktime.Text = "LabDWorktime"
        '
        'LabDEDayType
        '
        Me.LabDEDayType.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEDayType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEDayType.Location = New System.Drawing.Point(100, 40)
        Me.LabDEDayType.Name = "LabDEDayType"
        Me.LabDEDayType.Size = New System.Drawing.Size(186, 19)
        Me.LabDEDayType.TabIndex = 5
        Me.LabDEDayType.Text = "Sunday"
        Me.LabDEDayType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabDDayType
        '
        Me.LabDDayType.AutoSize = True
        Me.LabDDayType.Location = New System.Drawing.Point(6, 40)
        Me.LabDDayType.Margin = New System.Windows.Forms.Padding(3)
        Me.LabDDayType.Name = "LabDDayType"
        Me.LabDDayType.Size = New System.Drawing.Size(97, 16)
        Me.LabDDayType.TabIndex = 4
        Me.LabDDayType.Text = "LabDDayType"
        '
        'LabDEDate
        '
        Me.LabDEDate.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEDate.Location = New System.Drawing.Point(211, 18)
        Me.LabDEDate.Name = "LabDEDate"
        Me.LabDEDate.Size = New System.Drawing.Size(75, 19)
        Me.LabDEDate.TabIndex = 3
        Me.LabDEDate.Text = "19.03.1960"
        Me.LabDEDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDEDay
        '
        Me.LabDEDay.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEDay.Location = New System.Drawing.Point(146, 18)
        Me.LabDEDay.Name = "LabDEDay"
        Me.LabDEDay.Size = New System.Drawing.Size(40, 19)
        Me.LabDEDay.TabIndex = 2
        Me.LabDEDay.Text = "Di"
        Me.LabDEDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDEKw
        '
        Me.LabDEKw.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabDEKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabDEKw.Location = New System.Drawing.Point(100, 18)
        Me.LabDEKw.Name = "LabDEKw"
        Me.LabDEKw.Size = New System.Drawing.Size(40, 19)
        Me.LabDEKw.TabIndex = 1
        Me.LabDEKw.Text = "55"
        Me.LabDEKw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabDDate
        '
        Me.LabDDate.AutoSize = True
        Me.LabDDate.Location = New System.Drawing.Point(6, 18)
        Me.LabDDate.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.LabDDate.Name = "LabDDate"
        Me.LabDDate.Size = New System.Drawing.Size(69, 16)
        Me.LabDDate.TabIndex = 0
        Me.LabDDate.Text = "LabDDate"
        '
        'WtbCancel
        '
        Me.WtbCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbCancel.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbCancel.BorderColor = System.Drawing.Color.Silver
        Me.WtbCancel.BorderSize = 2
        Me.WtbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.WtbCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbCancel.FlatAppearance.BorderSize = 2
        Me.WtbCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbCancel.Location = New System.Drawing.Point(370, 444)
        Me.WtbCancel.Margin = New System.Windows.Forms.Padding(3, 5, 10, 5)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(155, 28)
        Me.WtbCancel.TabIndex = 0
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'WtbSaveClose
        '
        Me.WtbSaveClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSaveClose.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSaveClose.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveClose.BorderSize = 2
        Me.WtbSaveClose.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveClose.FlatAppearance.BorderSize = 2
        Me.WtbSaveClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSaveClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSaveClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSaveClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbSaveClose.Location = New System.Drawing.Point(209, 444)
        Me.WtbSaveClose.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbSaveClose.Name = "WtbSaveClose"
        Me.WtbSaveClose.Size = New System.Drawing.Size(155, 28)
        Me.WtbSaveClose.TabIndex = 4
        Me.WtbSaveClose.Text = "WtbSaveClose"
        Me.WtbSaveClose.ToolTipText = Nothing
        Me.WtbSaveClose.UseVisualStyleBackColor = False
        '
        'WtbSaveNew
        '
        Me.WtbSaveNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSaveNew.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSaveNew.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveNew.BorderSize = 2
        Me.WtbSaveNew.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveNew.FlatAppearance.BorderSize = 2
        Me.WtbSaveNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSaveNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSaveNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSaveNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbSaveNew.Location = New System.Drawing.Point(48, 444)
        Me.WtbSaveNew.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbSaveNew.Name = "WtbSaveNew"
        Me.WtbSaveNew.Size = New System.Drawing.Size(155, 28)
        Me.WtbSaveNew.TabIndex = 5
        Me.WtbSaveNew.Text = "WtbSaveNew"
        Me.WtbSaveNew.ToolTipText = Nothing
        Me.WtbSaveNew.UseVisualStyleBackColor = False
        '
        'ClEnd
        '
        Me.ClEnd.Location = New System.Drawing.Point(134, 117)
        Me.ClEnd.Name = "ClEnd"
        Me.ClEnd.Size = New System.Drawing.Size(65, 26)
        Me.ClEnd.TabIndex = 5
        Me.ClEnd.Text = "00:00"
        Me.ClEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClEnd.TextTime = "0000"
        '
        'ClFrom
        '
        Me.ClFrom.Location = New System.Drawing.Point(134, 87)
        Me.ClFrom.Name = "ClFrom"
        Me.ClFrom.Size = New System.Drawing.Size(65, 26)
        Me.ClFrom.TabIndex = 4
        Me.ClFrom.Text = "00:00"
        Me.ClFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClFrom.TextTime = "0000"
        '
        'FrmEditWorktime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(544, 486)
        Me.Controls.Add(Me.WtbSaveNew)
        Me.Controls.Add(Me.WtbSaveClose)
        Me.Controls.Add(Me.WtbCancel)
        Me.Controls.Add(Me.GbDetails)
        Me.Controls.Add(Me.PanWorkingHours)
        Me.Controls.Add(Me.PanDayTyp)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditWorktime"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmEditWorktime"
        Me.PanDayTyp.ResumeLayout(False)
        Me.PanDayTyp.PerformLayout()
        Me.PanWorkingHours.ResumeLayout(False)
        Me.PanWorkingHours.PerformLayout()
        CType(Me.PicDayTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudBreakTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbDetails.ResumeLayout(False)
        Me.GbDetails.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabDate As System.Windows.Forms.Label
    Friend WithEvents DtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents PanDayTyp As System.Windows.Forms.Panel
    Friend WithEvents ChbPublicHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents LabWeekend As System.Windows.Forms.Label
    Friend WithEvents ChbSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents ChbSunday As System.Windows.Forms.CheckBox
    Friend WithEvents ChbOwnHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents ChbWorkingDay As System.Windows.Forms.CheckBox
    Friend WithEvents ChbHalfDayHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents ChbOneDayHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents ChbSpecialLeave As System.Windows.Forms.CheckBox
    Friend WithEvents ChbSick As System.Windows.Forms.CheckBox
    Friend WithEvents ChbReduceOvertime As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShortTimeWork As System.Windows.Forms.CheckBox
    Friend WithEvents TtEditWorktime As System.Windows.Forms.ToolTip
    Friend WithEvents PanWorkingHours As System.Windows.Forms.Panel
    Friend WithEvents LabWorktime As System.Windows.Forms.Label
    Friend WithEvents LabFrom As System.Windows.Forms.Label
    Friend WithEvents ClFrom As ClTimebox
    Friend WithEvents LabEnd As System.Windows.Forms.Label
    Friend WithEvents ClEnd As ClTimebox
    Friend WithEvents PicDayTyp As System.Windows.Forms.PictureBox
    Friend WithEvents LabBreakTime As System.Windows.Forms.Label
    Friend WithEvents NudBreakTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabNote As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents GbDetails As System.Windows.Forms.GroupBox
    Friend WithEvents LabDDate As System.Windows.Forms.Label
    Friend WithEvents LabDEKw As System.Windows.Forms.Label
    Friend WithEvents LabDEDay As System.Windows.Forms.Label
    Friend WithEvents LabDEDate As System.Windows.Forms.Label
    Friend WithEvents LabDDayType As System.Windows.Forms.Label
    Friend WithEvents LabDEDayType As System.Windows.Forms.Label
    Friend WithEvents LabDWorktime As System.Windows.Forms.Label
    Friend WithEvents LabDEFrom As System.Windows.Forms.Label
    Friend WithEvents LabDEEnd As System.Windows.Forms.Label
    Friend WithEvents LabDEWorkTime As System.Windows.Forms.Label
    Friend WithEvents LabDOvertime As System.Windows.Forms.Label
    Friend WithEvents LabDEOvertime As System.Windows.Forms.Label
    Friend WithEvents LabD200 As System.Windows.Forms.Label
    Friend WithEvents LabD100 As System.Windows.Forms.Label
    Friend WithEvents LabD050 As System.Windows.Forms.Label
    Friend WithEvents LabD025 As System.Windows.Forms.Label
    Friend WithEvents LabDE200 As System.Windows.Forms.Label
    Friend WithEvents LabDE100 As System.Windows.Forms.Label
    Friend WithEvents LabDE050 As System.Windows.Forms.Label
    Friend WithEvents LabDE025 As System.Windows.Forms.Label
    Friend WithEvents LabDPercentage As System.Windows.Forms.Label
    Friend WithEvents LlDeleteNote As System.Windows.Forms.LinkLabel
    Friend WithEvents WtbStandard As Wt3_Button.WorktimeButton
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSaveClose As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSaveNew As Wt3_Button.WorktimeButton
End Class
