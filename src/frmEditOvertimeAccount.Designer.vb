<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditOvertimeAccount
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
        Me.LabOccurrence = New System.Windows.Forms.Label()
        Me.TxtOccurrence = New System.Windows.Forms.TextBox()
        Me.LabHours = New System.Windows.Forms.Label()
        Me.NudHours = New System.Windows.Forms.NumericUpDown()
        Me.EpEditOvertimeAccount = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.WtbApply = New Wt3_Button.WorktimeButton()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        Me.LabInfo = New System.Windows.Forms.Label()
        CType(Me.NudHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EpEditOvertimeAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabDate
        '
        Me.LabDate.AutoSize = True
        Me.LabDate.Location = New System.Drawing.Point(19, 80)
        Me.LabDate.Margin = New System.Windows.Forms.Padding(10, 10, 3, 10)
        Me.LabDate.Name = "LabDate"
        Me.LabDate.Size = New System.Drawing.Size(71, 20)
        Me.LabDate.TabIndex = 2
        Me.LabDate.Text = "LabDate"
        '
        'DtpDate
        '
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDate.Location = New System.Drawing.Point(150, 75)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(125, 26)
        Me.DtpDate.TabIndex = 3
        '
        'LabOccurrence
        '
        Me.LabOccurrence.AutoSize = True
        Me.LabOccurrence.Location = New System.Drawing.Point(19, 120)
        Me.LabOccurrence.Margin = New System.Windows.Forms.Padding(10, 10, 3, 5)
        Me.LabOccurrence.Name = "LabOccurrence"
        Me.LabOccurrence.Size = New System.Drawing.Size(118, 20)
        Me.LabOccurrence.TabIndex = 4
        Me.LabOccurrence.Text = "LabOccurrence"
        '
        'TxtOccurrence
        '
        Me.TxtOccurrence.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtOccurrence.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtOccurrence.Location = New System.Drawing.Point(19, 150)
        Me.TxtOccurrence.Margin = New System.Windows.Forms.Padding(10, 5, 20, 10)
        Me.TxtOccurrence.MaxLength = 100
        Me.TxtOccurrence.Name = "TxtOccurrence"
        Me.TxtOccurrence.Size = New System.Drawing.Size(361, 26)
        Me.TxtOccurrence.TabIndex = 5
        '
        'LabHours
        '
        Me.LabHours.AutoSize = True
        Me.LabHours.Location = New System.Drawing.Point(19, 196)
        Me.LabHours.Margin = New System.Windows.Forms.Padding(10, 10, 3, 10)
        Me.LabHours.Name = "LabHours"
        Me.LabHours.Size = New System.Drawing.Size(79, 20)
        Me.LabHours.TabIndex = 6
        Me.LabHours.Text = "LabHours"
        '
        'NudHours
        '
        Me.NudHours.DecimalPlaces = 2
        Me.NudHours.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NudHours.Location = New System.Drawing.Point(150, 194)
        Me.NudHours.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NudHours.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NudHours.Name = "NudHours"
        Me.NudHours.Size = New System.Drawing.Size(100, 26)
        Me.NudHours.TabIndex = 7
        Me.NudHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudHours.ThousandsSeparator = True
        '
        'EpEditOvertimeAccount
        '
        Me.EpEditOvertimeAccount.ContainerControl = Me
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
        Me.WtbApply.Location = New System.Drawing.Point(84, 234)
        Me.WtbApply.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbApply.Name = "WtbApply"
        Me.WtbApply.Size = New System.Drawing.Size(150, 28)
        Me.WtbApply.TabIndex = 8
        Me.WtbApply.Text = "WtbApply"
        Me.WtbApply.ToolTipText = Nothing
        Me.WtbApply.UseVisualStyleBackColor = False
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
        Me.WtbCancel.Location = New System.Drawing.Point(240, 234)
        Me.WtbCancel.Margin = New System.Windows.Forms.Padding(3, 5, 10, 5)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(150, 28)
        Me.WtbCancel.TabIndex = 0
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'LabInfo
        '
        Me.LabInfo.AutoSize = True
        Me.LabInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabInfo.Location = New System.Drawing.Point(19, 14)
        Me.LabInfo.Margin = New System.Windows.Forms.Padding(10, 5, 10, 0)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Size = New System.Drawing.Size(48, 15)
        Me.LabInfo.TabIndex = 1
        Me.LabInfo.Text = "LabInfo"
        '
        'FrmEditOvertimeAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(409, 276)
        Me.Controls.Add(Me.WtbCancel)
        Me.Controls.Add(Me.NudHours)
        Me.Controls.Add(Me.LabHours)
        Me.Controls.Add(Me.TxtOccurrence)
        Me.Controls.Add(Me.LabOccurrence)
        Me.Controls.Add(Me.DtpDate)
        Me.Controls.Add(Me.LabDate)
        Me.Controls.Add(Me.LabInfo)
        Me.Controls.Add(Me.WtbApply)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditOvertimeAccount"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmEditOvertimeAccount"
        CType(Me.NudHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EpEditOvertimeAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabDate As Label
    Friend WithEvents DtpDate As DateTimePicker
    Friend WithEvents LabOccurrence As Label
    Friend WithEvents TxtOccurrence As TextBox
    Friend WithEvents LabHours As Label
    Friend WithEvents NudHours As NumericUpDown
    Friend WithEvents EpEditOvertimeAccount As ErrorProvider
    Friend WithEvents WtbApply As Wt3_Button.WorktimeButton
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
    Friend WithEvents LabInfo As Label
End Class
