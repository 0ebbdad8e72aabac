<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDataBackup
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GbCreateDataBackup = New System.Windows.Forms.GroupBox()
        Me.WtbCreate = New Wt3_Button.WorktimeButton()
        Me.LabBackupNameValue = New System.Windows.Forms.Label()
        Me.LabBackupName = New System.Windows.Forms.Label()
        Me.WtbSearch = New Wt3_Button.WorktimeButton()
        Me.LabStoragePathValue = New System.Windows.Forms.Label()
        Me.LabStoragePath = New System.Windows.Forms.Label()
        Me.LabWorktimeFileValue = New System.Windows.Forms.Label()
        Me.LabWorktimeFile = New System.Windows.Forms.Label()
        Me.PicDataBackup = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GbRestoreBackup = New System.Windows.Forms.GroupBox()
        Me.WtbSelection = New Wt3_Button.WorktimeButton()
        Me.LabRestoreInfo = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        Me.GbCreateDataBackup.SuspendLayout()
        CType(Me.PicDataBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbRestoreBackup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbCreateDataBackup
        '
        Me.GbCreateDataBackup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbCreateDataBackup.Controls.Add(Me.WtbCreate)
        Me.GbCreateDataBackup.Controls.Add(Me.LabBackupNameValue)
        Me.GbCreateDataBackup.Controls.Add(Me.LabBackupName)
        Me.GbCreateDataBackup.Controls.Add(Me.WtbSearch)
        Me.GbCreateDataBackup.Controls.Add(Me.LabStoragePathValue)
        Me.GbCreateDataBackup.Controls.Add(Me.LabStoragePath)
        Me.GbCreateDataBackup.Controls.Add(Me.LabWorktimeFileValue)
        Me.GbCreateDataBackup.Controls.Add(Me.LabWorktimeFile)
        Me.GbCreateDataBackup.Controls.Add(Me.PicDataBackup)
        Me.GbCreateDataBackup.Location = New System.Drawing.Point(12, 12)
        Me.GbCreateDataBackup.Name = "GbCreateDataBackup"
        Me.GbCreateDataBackup.Size = New System.Drawing.Size(560, 225)
        Me.GbCreateDataBackup.TabIndex = 1
        Me.GbCreateDataBackup.TabStop = False
        Me.GbCreateDataBackup.Text = "GbCreateDataBackup"
        '
        'WtbCreate
        '
        Me.WtbCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbCreate.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbCreate.BorderColor = System.Drawing.Color.Silver
        Me.WtbCreate.BorderSize = 2
        Me.WtbCreate.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbCreate.FlatAppearance.BorderSize = 2
        Me.WtbCreate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbCreate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbCreate.Location = New System.Drawing.Point(429, 191)
        Me.WtbCreate.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.WtbCreate.Name = "WtbCreate"
        Me.WtbCreate.Size = New System.Drawing.Size(125, 28)
        Me.WtbCreate.TabIndex = 7
        Me.WtbCreate.Text = "WtbCreate"
        Me.WtbCreate.ToolTipText = Nothing
        Me.WtbCreate.UseVisualStyleBackColor = False
        '
        'LabBackupNameValue
        '
        Me.LabBackupNameValue.AutoSize = True
        Me.LabBackupNameValue.Location = New System.Drawing.Point(13, 188)
        Me.LabBackupNameValue.Margin = New System.Windows.Forms.Padding(10, 5, 5, 25)
        Me.LabBackupNameValue.Name = "LabBackupNameValue"
        Me.LabBackupNameValue.Size = New System.Drawing.Size(148, 16)
        Me.LabBackupNameValue.TabIndex = 5
        Me.LabBackupNameValue.Text = "LabBackupNameValue"
        '
        'LabBackupName
        '
        Me.LabBackupName.AutoSize = True
        Me.LabBackupName.Location = New System.Drawing.Point(8, 162)
        Me.LabBackupName.Margin = New System.Windows.Forms.Padding(5, 5, 3, 5)
        Me.LabBackupName.Name = "LabBackupName"
        Me.LabBackupName.Size = New System.Drawing.Size(113, 16)
        Me.LabBackupName.TabIndex = 4
        Me.LabBackupName.Text = "LabBackupName"
        '
        'WtbSearch
        '
        Me.WtbSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSearch.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSearch.BorderColor = System.Drawing.Color.Silver
        Me.WtbSearch.BorderSize = 2
        Me.WtbSearch.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSearch.FlatAppearance.BorderSize = 2
        Me.WtbSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSearch.Location = New System.Drawing.Point(429, 155)
        Me.WtbSearch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.WtbSearch.Name = "WtbSearch"
        Me.WtbSearch.Size = New System.Drawing.Size(125, 28)
        Me.WtbSearch.TabIndex = 6
        Me.WtbSearch.Text = "WtbSearch"
        Me.WtbSearch.ToolTipText = Nothing
        Me.WtbSearch.UseVisualStyleBackColor = False
        '
        'LabStoragePathValue
        '
        Me.LabStoragePathValue.AutoSize = True
        Me.LabStoragePathValue.Location = New System.Drawing.Point(13, 116)
        Me.LabStoragePathValue.Margin = New System.Windows.Forms.Padding(10, 5, 5, 25)
        Me.LabStoragePathValue.Name = "LabStoragePathValue"
        Me.LabStoragePathValue.Size = New System.Drawing.Size(140, 16)
        Me.LabStoragePathValue.TabIndex = 3
        Me.LabStoragePathValue.Text = "LabStoragePathValue"
        '
        'LabStoragePath
        '
        Me.LabStoragePath.AutoSize = True
        Me.LabStoragePath.Location = New System.Drawing.Point(8, 90)
        Me.LabStoragePath.Margin = New System.Windows.Forms.Padding(5, 5, 3, 5)
        Me.LabStoragePath.Name = "LabStoragePath"
        Me.LabStoragePath.Size = New System.Drawing.Size(105, 16)
        Me.LabStoragePath.TabIndex = 2
        Me.LabStoragePath.Text = "LabStoragePath"
        '
        'LabWorktimeFileValue
        '
        Me.LabWorktimeFileValue.AutoSize = True
        Me.LabWorktimeFileValue.Location = New System.Drawing.Point(13, 44)
        Me.LabWorktimeFileValue.Margin = New System.Windows.Forms.Padding(10, 5, 5, 25)
        Me.LabWorktimeFileValue.Name = "LabWorktimeFileValue"
        Me.LabWorktimeFileValue.Size = New System.Drawing.Size(144, 16)
        Me.LabWorktimeFileValue.TabIndex = 1
        Me.LabWorktimeFileValue.Text = "LabWorktimeFileValue"
        '
        'LabWorktimeFile
        '
        Me.LabWorktimeFile.AutoSize = True
        Me.LabWorktimeFile.Location = New System.Drawing.Point(8, 23)
        Me.LabWorktimeFile.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.LabWorktimeFile.Name = "LabWorktimeFile"
        Me.LabWorktimeFile.Size = New System.Drawing.Size(109, 16)
        Me.LabWorktimeFile.TabIndex = 0
        Me.LabWorktimeFile.Text = "LabWorktimeFile"
        '
        'PicDataBackup
        '
        Me.PicDataBackup.Image = Global.Worktime_3.My.Resources.Resources.backup_Folder128
        Me.PicDataBackup.Location = New System.Drawing.Point(426, 23)
        Me.PicDataBackup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.PicDataBackup.Name = "PicDataBackup"
        Me.PicDataBackup.Size = New System.Drawing.Size(128, 128)
        Me.PicDataBackup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDataBackup.TabIndex = 8
        Me.PicDataBackup.TabStop = False
        '
        'GbRestoreBackup
        '
        Me.GbRestoreBackup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbRestoreBackup.Controls.Add(Me.WtbSelection)
        Me.GbRestoreBackup.Controls.Add(Me.LabRestoreInfo)
        Me.GbRestoreBackup.Location = New System.Drawing.Point(12, 244)
        Me.GbRestoreBackup.Name = "GbRestoreBackup"
        Me.GbRestoreBackup.Size = New System.Drawing.Size(560, 95)
        Me.GbRestoreBackup.TabIndex = 2
        Me.GbRestoreBackup.TabStop = False
        Me.GbRestoreBackup.Text = "GbRestoreBackup"
        '
        'WtbSelection
        '
        Me.WtbSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSelection.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSelection.BorderColor = System.Drawing.Color.Silver
        Me.WtbSelection.BorderSize = 2
        Me.WtbSelection.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSelection.FlatAppearance.BorderSize = 2
        Me.WtbSelection.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSelection.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSelection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSelection.Location = New System.Drawing.Point(429, 59)
        Me.WtbSelection.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbSelection.Name = "WtbSelection"
        Me.WtbSelection.Size = New System.Drawing.Size(125, 28)
        Me.WtbSelection.TabIndex = 1
        Me.WtbSelection.Text = "WtbSelection"
        Me.WtbSelection.ToolTipText = Nothing
        Me.WtbSelection.UseVisualStyleBackColor = False
        '
        'LabRestoreInfo
        '
        Me.LabRestoreInfo.AutoSize = True
        Me.LabRestoreInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabRestoreInfo.Location = New System.Drawing.Point(13, 23)
        Me.LabRestoreInfo.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.LabRestoreInfo.Name = "LabRestoreInfo"
        Me.LabRestoreInfo.Size = New System.Drawing.Size(99, 16)
        Me.LabRestoreInfo.TabIndex = 0
        Me.LabRestoreInfo.Text = "LabRestoreInfo"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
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
        Me.WtbCancel.Location = New System.Drawing.Point(472, 346)
        Me.WtbCancel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(100, 28)
        Me.WtbCancel.TabIndex = 0
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'FrmDataBackup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(584, 386)
        Me.Controls.Add(Me.GbRestoreBackup)
        Me.Controls.Add(Me.GbCreateDataBackup)
        Me.Controls.Add(Me.WtbCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDataBackup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmDataBackup"
        Me.GbCreateDataBackup.ResumeLayout(False)
        Me.GbCreateDataBackup.PerformLayout()
        CType(Me.PicDataBackup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbRestoreBackup.ResumeLayout(False)
        Me.GbRestoreBackup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GbCreateDataBackup As GroupBox
    Friend WithEvents LabWorktimeFile As Label
    Friend WithEvents LabWorktimeFileValue As Label
    Friend WithEvents LabStoragePath As Label
    Friend WithEvents LabStoragePathValue As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents LabBackupName As Label
    Friend WithEvents LabBackupNameValue As Label
    Friend WithEvents GbRestoreBackup As GroupBox
    Friend WithEvents LabRestoreInfo As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents PicDataBackup As PictureBox
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSelection As Wt3_Button.WorktimeButton
    Friend WithEvents WtbCreate As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSearch As Wt3_Button.WorktimeButton
End Class
