<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcOvertimeAccount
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
        Me.TlpOvertimeAccount = New System.Windows.Forms.TableLayoutPanel()
        Me.PanMenu = New System.Windows.Forms.Panel()
        Me.WtbExcel = New Wt3_Button.WorktimeButton()
        Me.WtbDelete = New Wt3_Button.WorktimeButton()
        Me.WtbEdit = New Wt3_Button.WorktimeButton()
        Me.WtbNew = New Wt3_Button.WorktimeButton()
        Me.DgvOvertimeAccount = New System.Windows.Forms.DataGridView()
        Me.CmstOvertimeAccount = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanDetails = New System.Windows.Forms.Panel()
        Me.LabInfo = New System.Windows.Forms.Label()
        Me.LabTotalHrsValue = New System.Windows.Forms.Label()
        Me.LabTotalHrs = New System.Windows.Forms.Label()
        Me.LabRecordsValue = New System.Windows.Forms.Label()
        Me.LabRecords = New System.Windows.Forms.Label()
        Me.LabCalculationInfo = New System.Windows.Forms.Label()
        Me.ChbUseOvertimeAccount = New System.Windows.Forms.CheckBox()
        Me.TlpOvertimeAccount.SuspendLayout()
        Me.PanMenu.SuspendLayout()
        CType(Me.DgvOvertimeAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmstOvertimeAccount.SuspendLayout()
        Me.PanDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpOvertimeAccount
        '
        Me.TlpOvertimeAccount.ColumnCount = 2
        Me.TlpOvertimeAccount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TlpOvertimeAccount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TlpOvertimeAccount.Controls.Add(Me.PanMenu, 0, 0)
        Me.TlpOvertimeAccount.Controls.Add(Me.DgvOvertimeAccount, 0, 1)
        Me.TlpOvertimeAccount.Controls.Add(Me.PanDetails, 1, 1)
        Me.TlpOvertimeAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpOvertimeAccount.Location = New System.Drawing.Point(0, 0)
        Me.TlpOvertimeAccount.Name = "TlpOvertimeAccount"
        Me.TlpOvertimeAccount.RowCount = 2
        Me.TlpOvertimeAccount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TlpOvertimeAccount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOvertimeAccount.Size = New System.Drawing.Size(1000, 600)
        Me.TlpOvertimeAccount.TabIndex = 0
        '
        'PanMenu
        '
        Me.TlpOvertimeAccount.SetColumnSpan(Me.PanMenu, 2)
        Me.PanMenu.Controls.Add(Me.WtbExcel)
        Me.PanMenu.Controls.Add(Me.WtbDelete)
        Me.PanMenu.Controls.Add(Me.WtbEdit)
        Me.PanMenu.Controls.Add(Me.WtbNew)
        Me.PanMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanMenu.Location = New System.Drawing.Point(3, 3)
        Me.PanMenu.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PanMenu.Name = "PanMenu"
        Me.PanMenu.Size = New System.Drawing.Size(997, 38)
        Me.PanMenu.TabIndex = 1
        '
        'WtbExcel
        '
        Me.WtbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbExcel.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbExcel.BorderColor = System.Drawing.Color.Silver
        Me.WtbExcel.BorderSize = 2
        Me.WtbExcel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbExcel.FlatAppearance.BorderSize = 2
        Me.WtbExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbExcel.Image = My.Resources.Resources.excel24
        Me.WtbExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbExcel.Location = New System.Drawing.Point(847, 0)
        Me.WtbExcel.Margin = New System.Windows.Forms.Padding(13, 0, 10, 0)
        Me.WtbExcel.Name = "WtbExcel"
        Me.WtbExcel.Size = New System.Drawing.Size(140, 38)
        Me.WtbExcel.TabIndex = 3
        Me.WtbExcel.Text = "WtbExcel"
        Me.WtbExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbExcel.ToolTipText = Nothing
        Me.WtbExcel.UseVisualStyleBackColor = False
        '
        'WtbDelete
        '
        Me.WtbDelete.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbDelete.BorderColor = System.Drawing.Color.Silver
        Me.WtbDelete.BorderSize = 2
        Me.WtbDelete.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbDelete.FlatAppearance.BorderSize = 2
        Me.WtbDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbDelete.Image = My.Resources.Resources.delete_icon
        Me.WtbDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbDelete.Location = New System.Drawing.Point(299, 0)
        Me.WtbDelete.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbDelete.Name = "WtbDelete"
        Me.WtbDelete.Size = New System.Drawing.Size(140, 38)
        Me.WtbDelete.TabIndex = 2
        Me.WtbDelete.Text = "WtbDelete"
        Me.WtbDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbDelete.ToolTipText = Nothing
        Me.WtbDelete.UseVisualStyleBackColor = False
        '
        'WtbEdit
        '
        Me.WtbEdit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbEdit.BorderColor = System.Drawing.Color.Silver
        Me.WtbEdit.BorderSize = 2
        Me.WtbEdit.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbEdit.FlatAppearance.BorderSize = 2
        Me.WtbEdit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbEdit.Image = My.Resources.Resources.edit2_icon
        Me.WtbEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbEdit.Location = New System.Drawing.Point(153, 0)
        Me.WtbEdit.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbEdit.Name = "WtbEdit"
        Me.WtbEdit.Size = New System.Drawing.Size(140, 38)
        Me.WtbEdit.TabIndex = 1
        Me.WtbEdit.Text = "WtbEdit"
        Me.WtbEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbEdit.ToolTipText = Nothing
        Me.WtbEdit.UseVisualStyleBackColor = False
        '
        'WtbNew
        '
        Me.WtbNew.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbNew.BorderColor = System.Drawing.Color.Silver
        Me.WtbNew.BorderSize = 2
        Me.WtbNew.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbNew.FlatAppearance.BorderSize = 2
        Me.WtbNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbNew.Image = My.Resources.Resources.new3_icon
        Me.WtbNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbNew.Location = New System.Drawing.Point(7, 0)
        Me.WtbNew.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.WtbNew.Name = "WtbNew"
        Me.WtbNew.Size = New System.Drawing.Size(140, 38)
        Me.WtbNew.TabIndex = 0
        Me.WtbNew.Text = "WtbNew"
        Me.WtbNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbNew.ToolTipText = Nothing
        Me.WtbNew.UseVisualStyleBackColor = False
        '
        'DgvOvertimeAccount
        '
        Me.DgvOvertimeAccount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOvertimeAccount.ContextMenuStrip = Me.CmstOvertimeAccount
        Me.DgvOvertimeAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOvertimeAccount.Location = New System.Drawing.Point(10, 44)
        Me.DgvOvertimeAccount.Margin = New System.Windows.Forms.Padding(10, 0, 5, 5)
        Me.DgvOvertimeAccount.Name = "DgvOvertimeAccount"
        Me.DgvOvertimeAccount.Size = New System.Drawing.Size(585, 551)
        Me.DgvOvertimeAccount.TabIndex = 0
        '
        'CmstOvertimeAccount
        '
        Me.CmstOvertimeAccount.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmstOvertimeAccount.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiNew, Me.TsmiEdit, Me.ToolStripSeparator1, Me.TsmiDelete, Me.ToolStripSeparator2, Me.TsmiExcel})
        Me.CmstOvertimeAccount.Name = "CmstOvertimeAccount"
        Me.CmstOvertimeAccount.Size = New System.Drawing.Size(206, 120)
        '
        'TsmiNew
        '
        Me.TsmiNew.Image = My.Resources.Resources.new3_icon
        Me.TsmiNew.Name = "TsmiNew"
        Me.TsmiNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.TsmiNew.Size = New System.Drawing.Size(205, 26)
        Me.TsmiNew.Text = "TsmiNew"
        '
        'TsmiEdit
        '
        Me.TsmiEdit.Image = My.Resources.Resources.edit2_icon
        Me.TsmiEdit.Name = "TsmiEdit"
        Me.TsmiEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.TsmiEdit.Size = New System.Drawing.Size(205, 26)
        Me.TsmiEdit.Text = "TsmiEdit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'TsmiDelete
        '
        Me.TsmiDelete.Image = My.Resources.Resources.delete_icon
        Me.TsmiDelete.Name = "TsmiDelete"
        Me.TsmiDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.TsmiDelete.Size = New System.Drawing.Size(205, 26)
        Me.TsmiDelete.Text = "TsmiDelete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'TsmiExcel
        '
        Me.TsmiExcel.Image = My.Resources.Resources.excel24
        Me.TsmiExcel.Name = "TsmiExcel"
        Me.TsmiExcel.Size = New System.Drawing.Size(205, 26)
        Me.TsmiExcel.Text = "TsmiExcel"
        '
        'PanDetails
        '
        Me.PanDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanDetails.Controls.Add(Me.LabInfo)
        Me.PanDetails.Controls.Add(Me.LabTotalHrsValue)
        Me.PanDetails.Controls.Add(Me.LabTotalHrs)
        Me.PanDetails.Controls.Add(Me.LabRecordsValue)
        Me.PanDetails.Controls.Add(Me.LabRecords)
        Me.PanDetails.Controls.Add(Me.LabCalculationInfo)
        Me.PanDetails.Controls.Add(Me.ChbUseOvertimeAccount)
        Me.PanDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanDetails.Location = New System.Drawing.Point(605, 44)
        Me.PanDetails.Margin = New System.Windows.Forms.Padding(5, 0, 10, 5)
        Me.PanDetails.Name = "PanDetails"
        Me.PanDetails.Size = New System.Drawing.Size(385, 551)
        Me.PanDetails.TabIndex = 2
        '
        'LabInfo
        '
        Me.LabInfo.AutoSize = True
        Me.LabInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabInfo.Location = New System.Drawing.Point(10, 177)
        Me.LabInfo.Margin = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Size = New System.Drawing.Size(64, 20)
        Me.LabInfo.TabIndex = 5
        Me.LabInfo.Text = "LabInfo"
        '
        'LabTotalHrsValue
        '
        Me.LabTotalHrsValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabTotalHrsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabTotalHrsValue.Location = New System.Drawing.Point(150, 135)
        Me.LabTotalHrsValue.Name = "LabTotalHrsValue"
        Me.LabTotalHrsValue.Size = New System.Drawing.Size(75, 24)
        Me.LabTotalHrsValue.TabIndex = 4
        Me.LabTotalHrsValue.Text = "0"
        Me.LabTotalHrsValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabTotalHrs
        '
        Me.LabTotalHrs.AutoSize = True
        Me.LabTotalHrs.Location = New System.Drawing.Point(10, 137)
        Me.LabTotalHrs.Margin = New System.Windows.Forms.Padding(10, 10, 3, 10)
        Me.LabTotalHrs.Name = "LabTotalHrs"
        Me.LabTotalHrs.Size = New System.Drawing.Size(96, 20)
        Me.LabTotalHrs.TabIndex = 3
        Me.LabTotalHrs.Text = "LabTotalHrs"
        '
        'LabRecordsValue
        '
        Me.LabRecordsValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabRecordsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabRecordsValue.Location = New System.Drawing.Point(150, 92)
        Me.LabRecordsValue.Name = "LabRecordsValue"
        Me.LabRecordsValue.Size = New System.Drawing.Size(75, 24)
        Me.LabRecordsValue.TabIndex = 2
        Me.LabRecordsValue.Text = "0"
        Me.LabRecordsValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabRecords
        '
        Me.LabRecords.AutoSize = True
        Me.LabRecords.Location = New System.Drawing.Point(10, 94)
        Me.LabRecords.Margin = New System.Windows.Forms.Padding(10, 10, 3, 10)
        Me.LabRecords.Name = "LabRecords"
        Me.LabRecords.Size = New System.Drawing.Size(96, 20)
        Me.LabRecords.TabIndex = 1
        Me.LabRecords.Text = "LabRecords"
        '
        'LabCalculationInfo
        '
        Me.LabCalculationInfo.AutoSize = True
        Me.LabCalculationInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabCalculationInfo.Location = New System.Drawing.Point(10, 54)
        Me.LabCalculationInfo.Margin = New System.Windows.Forms.Padding(10)
        Me.LabCalculationInfo.Name = "LabCalculationInfo"
        Me.LabCalculationInfo.Size = New System.Drawing.Size(142, 20)
        Me.LabCalculationInfo.TabIndex = 0
        Me.LabCalculationInfo.Text = "LabCalculationInfo"
        '
        'ChbUseOvertimeAccount
        '
        Me.ChbUseOvertimeAccount.AutoSize = True
        Me.ChbUseOvertimeAccount.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChbUseOvertimeAccount.Location = New System.Drawing.Point(10, 10)
        Me.ChbUseOvertimeAccount.Margin = New System.Windows.Forms.Padding(10)
        Me.ChbUseOvertimeAccount.Name = "ChbUseOvertimeAccount"
        Me.ChbUseOvertimeAccount.Size = New System.Drawing.Size(208, 24)
        Me.ChbUseOvertimeAccount.TabIndex = 6
        Me.ChbUseOvertimeAccount.Text = "ChbUseOvertimeAccount"
        Me.ChbUseOvertimeAccount.UseVisualStyleBackColor = True
        '
        'UcOvertimeAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpOvertimeAccount)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcOvertimeAccount"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.TlpOvertimeAccount.ResumeLayout(False)
        Me.PanMenu.ResumeLayout(False)
        CType(Me.DgvOvertimeAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmstOvertimeAccount.ResumeLayout(False)
        Me.PanDetails.ResumeLayout(False)
        Me.PanDetails.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpOvertimeAccount As TableLayoutPanel
    Friend WithEvents PanMenu As Panel
    Friend WithEvents DgvOvertimeAccount As DataGridView
    Friend WithEvents PanDetails As Panel
    Friend WithEvents LabRecords As Label
    Friend WithEvents LabRecordsValue As Label
    Friend WithEvents LabTotalHrs As Label
    Friend WithEvents LabTotalHrsValue As Label
    Friend WithEvents CmstOvertimeAccount As ContextMenuStrip
    Friend WithEvents TsmiNew As ToolStripMenuItem
    Friend WithEvents TsmiEdit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TsmiDelete As ToolStripMenuItem
    Friend WithEvents LabInfo As Label
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TsmiExcel As ToolStripMenuItem
    Friend WithEvents LabCalculationInfo As Label
    Friend WithEvents WtbNew As Wt3_Button.WorktimeButton
    Friend WithEvents WtbEdit As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDelete As Wt3_Button.WorktimeButton
    Friend WithEvents WtbExcel As Wt3_Button.WorktimeButton
    Friend WithEvents ChbUseOvertimeAccount As CheckBox
End Class
