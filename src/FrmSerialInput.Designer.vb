<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSerialInput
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
        Me.LabSerieFrom = New System.Windows.Forms.Label()
        Me.McSerieDate = New System.Windows.Forms.MonthCalendar()
        Me.LabSerieUntil = New System.Windows.Forms.Label()
        Me.LabValueFrom = New System.Windows.Forms.Label()
        Me.LabValueUntil = New System.Windows.Forms.Label()
        Me.LabPeriod = New System.Windows.Forms.Label()
        Me.LabValuePeriod = New System.Windows.Forms.Label()
        Me.PanSerialInput = New System.Windows.Forms.Panel()
        Me.ChbShortTimeWork = New System.Windows.Forms.CheckBox()
        Me.ChbSick = New System.Windows.Forms.CheckBox()
        Me.ChbSpecialLeave = New System.Windows.Forms.CheckBox()
        Me.ChbOneDayHoliday = New System.Windows.Forms.CheckBox()
        Me.ChbWorkingDay = New System.Windows.Forms.CheckBox()
        Me.LabNote = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LlCheckPeriod = New System.Windows.Forms.LinkLabel()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        Me.WtbApply = New Wt3_Button.WorktimeButton()
        Me.PicCheckPeriod = New System.Windows.Forms.PictureBox()
        Me.TtSerialInput = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanSerialInput.SuspendLayout()
        CType(Me.PicCheckPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabSerieFrom
        '
        Me.LabSerieFrom.AutoSize = True
        Me.LabSerieFrom.Location = New System.Drawing.Point(14, 196)
        Me.LabSerieFrom.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.LabSerieFrom.Name = "LabSerieFrom"
        Me.LabSerieFrom.Size = New System.Drawing.Size(110, 20)
        Me.LabSerieFrom.TabIndex = 2
        Me.LabSerieFrom.Text = "LabSerieFrom"
        '
        'McSerieDate
        '
        Me.McSerieDate.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.McSerieDate.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.McSerieDate.Location = New System.Drawing.Point(18, 18)
        Me.McSerieDate.MaxSelectionCount = 40
        Me.McSerieDate.Name = "McSerieDate"
        Me.McSerieDate.ScrollChange = 1
        Me.McSerieDate.TabIndex = 1
        '
        'LabSerieUntil
        '
        Me.LabSerieUntil.AutoSize = True
        Me.LabSerieUntil.Location = New System.Drawing.Point(14, 222)
        Me.LabSerieUntil.Margin = New System.Windows.Forms.Padding(3)
        Me.LabSerieUntil.Name = "LabSerieUntil"
        Me.LabSerieUntil.Size = New System.Drawing.Size(105, 20)
        Me.LabSerieUntil.TabIndex = 4
        Me.LabSerieUntil.Text = "LabSerieUntil"
        '
        'LabValueFrom
        '
        Me.LabValueFrom.AutoSize = True
        Me.LabValueFrom.Location = New System.Drawing.Point(146, 196)
        Me.LabValueFrom.Name = "LabValueFrom"
        Me.LabValueFrom.Size = New System.Drawing.Size(114, 20)
        Me.LabValueFrom.TabIndex = 3
        Me.LabValueFrom.Text = "LabValueFrom"
        '
        'LabValueUntil
        '
        Me.LabValueUntil.AutoSize = True
        Me.LabValueUntil.Location = New System.Drawing.Point(146, 222)
        Me.LabValueUntil.Name = "LabValueUntil"
        Me.LabValueUntil.Size = New System.Drawing.Size(109, 20)
        Me.LabValueUntil.TabIndex = 5
        Me.LabValueUntil.Text = "LabValueUntil"
        '
        'LabPeriod
        '
        Me.LabPeriod.AutoSize = True
        Me.LabPeriod.Location = New System.Drawing.Point(14, 248)
        Me.LabPeriod.Margin = New System.Windows.Forms.Padding(3)
        Me.LabPeriod.Name = "LabPeriod"
        Me.LabPeriod.Size = New System.Drawing.Size(81, 20)
        Me.LabPeriod.TabIndex = 6
        Me.LabPeriod.Text = "LabPeriod"
        '
        'LabValuePeriod
        '
        Me.LabValuePeriod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValuePeriod.Location = New System.Drawing.Point(150, 247)
        Me.LabValuePeriod.Name = "LabValuePeriod"
        Me.LabValuePeriod.Size = New System.Drawing.Size(40, 22)
        Me.LabValuePeriod.TabIndex = 7
        Me.LabValuePeriod.Text = "00"
        Me.LabValuePeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanSerialInput
        '
        Me.PanSerialInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSerialInput.Controls.Add(Me.ChbShortTimeWork)
        Me.PanSerialInput.Controls.Add(Me.ChbSick)
        Me.PanSerialInput.Controls.Add(Me.ChbSpecialLeave)
        Me.PanSerialInput.Controls.Add(Me.ChbOneDayHoliday)
        Me.PanSerialInput.Controls.Add(Me.ChbWorkingDay)
        Me.PanSerialInput.Location = New System.Drawing.Point(363, 196)
        Me.PanSerialInput.Name = "PanSerialInput"
        Me.PanSerialInput.Size = New System.Drawing.Size(200, 150)
        Me.PanSerialInput.TabIndex = 9
        '
        'ChbShortTimeWork
        '
        Me.ChbShortTimeWork.AutoSize = True
        Me.ChbShortTimeWork.Location = New System.Drawing.Point(10, 114)
        Me.ChbShortTimeWork.Margin = New System.Windows.Forms.Padding(10, 2, 5, 3)
        Me.ChbShortTimeWork.Name = "ChbShortTimeWork"
        Me.ChbShortTimeWork.Size = New System.Drawing.Size(167, 24)
        Me.ChbShortTimeWork.TabIndex = 4
        Me.ChbShortTimeWork.Text = "ChbShortTimeWork"
        Me.ChbShortTimeWork.UseVisualStyleBackColor = True
        '
        'ChbSick
        '
        Me.ChbSick.AutoSize = True
        Me.ChbSick.Location = New System.Drawing.Point(10, 88)
        Me.ChbSick.Margin = New System.Windows.Forms.Padding(10, 2, 5, 0)
        Me.ChbSick.Name = "ChbSick"
        Me.ChbSick.Size = New System.Drawing.Size(87, 24)
        Me.ChbSick.TabIndex = 3
        Me.ChbSick.Text = "ChbSick"
        Me.ChbSick.UseVisualStyleBackColor = True
        '
        'ChbSpecialLeave
        '
        Me.ChbSpecialLeave.AutoSize = True
        Me.ChbSpecialLeave.Location = New System.Drawing.Point(10, 62)
        Me.ChbSpecialLeave.Margin = New System.Windows.Forms.Padding(10, 2, 5, 0)
        Me.ChbSpecialLeave.Name = "ChbSpecialLeave"
        Me.ChbSpecialLeave.Size = New System.Drawing.Size(152, 24)
        Me.ChbSpecialLeave.TabIndex = 2
        Me.ChbSpecialLeave.Text = "ChbSpecialLeave"
        Me.ChbSpecialLeave.UseVisualStyleBackColor = True
        '
        'ChbOneDayHoliday
        '
        Me.ChbOneDayHoliday.AutoSize = True
        Me.ChbOneDayHoliday.Location = New System.Drawing.Point(10, 36)
        Me.ChbOneDayHoliday.Margin = New System.Windows.Forms.Padding(10, 2, 5, 0)
        Me.ChbOneDayHoliday.Name = "ChbOneDayHoliday"
        Me.ChbOneDayHoliday.Size = New System.Drawing.Size(167, 24)
        Me.ChbOneDayHoliday.TabIndex = 1
        Me.ChbOneDayHoliday.Text = "ChbOneDayHoliday"
        Me.ChbOneDayHoliday.UseVisualStyleBackColor = True
        '
        'ChbWorkingDay
        '
        Me.ChbWorkingDay.AutoSize = True
        Me.ChbWorkingDay.Location = New System.Drawing.Point(10, 10)
        Me.ChbWorkingDay.Margin = New System.Windows.Forms.Padding(10, 10, 5, 0)
        Me.ChbWorkingDay.Name = "ChbWorkingDay"
        Me.ChbWorkingDay.Size = New System.Drawing.Size(143, 24)
        Me.ChbWorkingDay.TabIndex = 0
        Me.ChbWorkingDay.Text = "ChbWorkingDay"
        Me.ChbWorkingDay.UseVisualStyleBackColor = True
        '
        'LabNote
        '
        Me.LabNote.AutoSize = True
        Me.LabNote.Location = New System.Drawing.Point(14, 296)
        Me.LabNote.Margin = New System.Windows.Forms.Padding(5, 25, 5, 2)
        Me.LabNote.Name = "LabNote"
        Me.LabNote.Size = New System.Drawing.Size(70, 20)
        Me.LabNote.TabIndex = 8
        Me.LabNote.Text = "LabNote"
        '
        'TxtNote
        '
        Me.TxtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtNote.Location = New System.Drawing.Point(18, 320)
        Me.TxtNote.Margin = New System.Windows.Forms.Padding(5, 2, 5, 5)
        Me.TxtNote.MaxLength = 100
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(337, 26)
        Me.TxtNote.TabIndex = 10
        '
        'LlCheckPeriod
        '
        Me.LlCheckPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LlCheckPeriod.AutoSize = True
        Me.LlCheckPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlCheckPeriod.Location = New System.Drawing.Point(15, 361)
        Me.LlCheckPeriod.Name = "LlCheckPeriod"
        Me.LlCheckPeriod.Size = New System.Drawing.Size(105, 18)
        Me.LlCheckPeriod.TabIndex = 11
        Me.LlCheckPeriod.TabStop = True
        Me.LlCheckPeriod.Text = "LlCheckPeriod"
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
        Me.WtbCancel.Location = New System.Drawing.Point(410, 357)
        Me.WtbCancel.Margin = New System.Windows.Forms.Padding(3, 5, 10, 5)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(155, 28)
        Me.WtbCancel.TabIndex = 0
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'WtbApply
        '
        Me.WtbApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbApply.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbApply.BorderColor = System.Drawing.Color.Silver
        Me.WtbApply.BorderSize = 2
        Me.WtbApply.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbApply.FlatAppearance.BorderSize = 2
        Me.WtbApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbApply.Location = New System.Drawing.Point(249, 357)
        Me.WtbApply.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbApply.Name = "WtbApply"
        Me.WtbApply.Size = New System.Drawing.Size(155, 28)
        Me.WtbApply.TabIndex = 12
        Me.WtbApply.Text = "WtbApply"
        Me.WtbApply.ToolTipText = Nothing
        Me.WtbApply.UseVisualStyleBackColor = False
        '
        'PicCheckPeriod
        '
        Me.PicCheckPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PicCheckPeriod.Image = My.Resources.Resources.back32
        Me.PicCheckPeriod.Location = New System.Drawing.Point(211, 355)
        Me.PicCheckPeriod.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.PicCheckPeriod.Name = "PicCheckPeriod"
        Me.PicCheckPeriod.Size = New System.Drawing.Size(32, 32)
        Me.PicCheckPeriod.TabIndex = 13
        Me.PicCheckPeriod.TabStop = False
        '
        'FrmSerialInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(584, 396)
        Me.Controls.Add(Me.WtbCancel)
        Me.Controls.Add(Me.WtbApply)
        Me.Controls.Add(Me.TxtNote)
        Me.Controls.Add(Me.LabNote)
        Me.Controls.Add(Me.PicCheckPeriod)
        Me.Controls.Add(Me.LlCheckPeriod)
        Me.Controls.Add(Me.PanSerialInput)
        Me.Controls.Add(Me.LabValuePeriod)
        Me.Controls.Add(Me.LabPeriod)
        Me.Controls.Add(Me.LabValueUntil)
        Me.Controls.Add(Me.LabValueFrom)
        Me.Controls.Add(Me.LabSerieUntil)
        Me.Controls.Add(Me.McSerieDate)
        Me.Controls.Add(Me.LabSerieFrom)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSerialInput"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmSerialInput"
        Me.PanSerialInput.ResumeLayout(False)
        Me.PanSerialInput.PerformLayout()
        CType(Me.PicCheckPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabSerieFrom As Label
    Friend WithEvents McSerieDate As MonthCalendar
    Friend WithEvents LabSerieUntil As Label
    Friend WithEvents LabValueFrom As Label
    Friend WithEvents LabValueUntil As Label
    Friend WithEvents LabPeriod As Label
    Friend WithEvents LabValuePeriod As Label
    Friend WithEvents PanSerialInput As Panel
    Friend WithEvents ChbWorkingDay As CheckBox
    Friend WithEvents ChbOneDayHoliday As CheckBox
    Friend WithEvents ChbSpecialLeave As CheckBox
    Friend WithEvents ChbSick As CheckBox
    Friend WithEvents ChbShortTimeWork As CheckBox
    Friend WithEvents LabNote As Label
    Friend WithEvents TxtNote As TextBox
    Friend WithEvents LlCheckPeriod As LinkLabel
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
    Friend WithEvents WtbApply As Wt3_Button.WorktimeButton
    Friend WithEvents PicCheckPeriod As PictureBox
    Friend WithEvents TtSerialInput As ToolTip
End Class
