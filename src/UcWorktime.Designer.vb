<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcWorktime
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
        Me.TlpWorktime = New System.Windows.Forms.TableLayoutPanel()
        Me.PanMenu = New System.Windows.Forms.Panel()
        Me.WtbPrint = New Wt3_Button.WorktimeButton()
        Me.CmbFilterMonth = New System.Windows.Forms.ComboBox()
        Me.CmbFilterYear = New System.Windows.Forms.ComboBox()
        Me.LabFilter = New System.Windows.Forms.Label()
        Me.WtbPreview = New Wt3_Button.WorktimeButton()
        Me.WtbDelete = New Wt3_Button.WorktimeButton()
        Me.WtbEdit = New Wt3_Button.WorktimeButton()
        Me.WtbSerialEnter = New Wt3_Button.WorktimeButton()
        Me.WtbNew = New Wt3_Button.WorktimeButton()
        Me.DgvWorktime = New System.Windows.Forms.DataGridView()
        Me.CmsWorktime = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiSerialEnter = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiFilterToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanSummary1 = New System.Windows.Forms.Panel()
        Me.LabValueRealOvertime = New System.Windows.Forms.Label()
        Me.LabRealOvertime = New System.Windows.Forms.Label()
        Me.LabValueOvertime = New System.Windows.Forms.Label()
        Me.LabOvertime = New System.Windows.Forms.Label()
        Me.LabValueRealWorkingHours = New System.Windows.Forms.Label()
        Me.LabRealWorkingHours = New System.Windows.Forms.Label()
        Me.LabValueWorkingHours = New System.Windows.Forms.Label()
        Me.LabWorkingHours = New System.Windows.Forms.Label()
        Me.PanSummary2 = New System.Windows.Forms.Panel()
        Me.LabValueRemainingHolidays = New System.Windows.Forms.Label()
        Me.LabRemainingHolidays = New System.Windows.Forms.Label()
        Me.LabValueShortTimeWorkDays = New System.Windows.Forms.Label()
        Me.LabShortTimeWorkDays = New System.Windows.Forms.Label()
        Me.LabValueSickDays = New System.Windows.Forms.Label()
        Me.LabSickDays = New System.Windows.Forms.Label()
        Me.LabValueOwnHolidays = New System.Windows.Forms.Label()
        Me.LabOwnHolidays = New System.Windows.Forms.Label()
        Me.LabValuePublicHolidays = New System.Windows.Forms.Label()
        Me.LabPublicHolidays = New System.Windows.Forms.Label()
        Me.LabValueHolidays = New System.Windows.Forms.Label()
        Me.LabHolidays = New System.Windows.Forms.Label()
        Me.LabValueWorkingDays = New System.Windows.Forms.Label()
        Me.LabWorkingDays = New System.Windows.Forms.Label()
        Me.PanSummary3 = New System.Windows.Forms.Panel()
        Me.LabValueHrs200 = New System.Windows.Forms.Label()
        Me.LabHrs200 = New System.Windows.Forms.Label()
        Me.LabValueHrs100 = New System.Windows.Forms.Label()
        Me.LabHrs100 = New System.Windows.Forms.Label()
        Me.LabValueHrs050 = New System.Windows.Forms.Label()
        Me.LabHrs050 = New System.Windows.Forms.Label()
        Me.LabValueHrs025 = New System.Windows.Forms.Label()
        Me.LabHrs025 = New System.Windows.Forms.Label()
        Me.TtWorktime = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlpWorktime.SuspendLayout()
        Me.PanMenu.SuspendLayout()
        CType(Me.DgvWorktime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsWorktime.SuspendLayout()
        Me.PanSummary1.SuspendLayout()
        Me.PanSummary2.SuspendLayout()
        Me.PanSummary3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpWorktime
        '
        Me.TlpWorktime.ColumnCount = 3
        Me.TlpWorktime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TlpWorktime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.0!))
        Me.TlpWorktime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TlpWorktime.Controls.Add(Me.PanMenu, 0, 0)
        Me.TlpWorktime.Controls.Add(Me.DgvWorktime, 0, 1)
        Me.TlpWorktime.Controls.Add(Me.PanSummary1, 0, 2)
        Me.TlpWorktime.Controls.Add(Me.PanSummary2, 1, 2)
        Me.TlpWorktime.Controls.Add(Me.PanSummary3, 2, 2)
        Me.TlpWorktime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpWorktime.Location = New System.Drawing.Point(0, 0)
        Me.TlpWorktime.Name = "TlpWorktime"
        Me.TlpWorktime.RowCount = 3
        Me.TlpWorktime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TlpWorktime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpWorktime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TlpWorktime.Size = New System.Drawing.Size(1200, 600)
        Me.TlpWorktime.TabIndex = 0
        '
        'PanMenu
        '
        Me.TlpWorktime.SetColumnSpan(Me.PanMenu, 3)
        Me.PanMenu.Controls.Add(Me.CmbFilterYear)
        Me.PanMenu.Controls.Add(Me.CmbFilterMonth)
        Me.PanMenu.Controls.Add(Me.LabFilter)
        Me.PanMenu.Controls.Add(Me.WtbPrint)
        Me.PanMenu.Controls.Add(Me.WtbPreview)
        Me.PanMenu.Controls.Add(Me.WtbSerialEnter)
        Me.PanMenu.Controls.Add(Me.WtbDelete)
        Me.PanMenu.Controls.Add(Me.WtbEdit)
        Me.PanMenu.Controls.Add(Me.WtbNew)
        Me.PanMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanMenu.Location = New System.Drawing.Point(3, 3)
        Me.PanMenu.Name = "PanMenu"
        Me.PanMenu.Size = New System.Drawing.Size(1194, 38)
        Me.PanMenu.TabIndex = 1
        '
        'WtbPrint
        '
        Me.WtbPrint.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPrint.BorderColor = System.Drawing.Color.Silver
        Me.WtbPrint.BorderSize = 2
        Me.WtbPrint.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPrint.FlatAppearance.BorderSize = 2
        Me.WtbPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPrint.Image = My.Resources.Resources.print2_icon
        Me.WtbPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbPrint.Location = New System.Drawing.Point(737, 0)
        Me.WtbPrint.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbPrint.Name = "WtbPrint"
        Me.WtbPrint.Size = New System.Drawing.Size(140, 38)
        Me.WtbPrint.TabIndex = 5
        Me.WtbPrint.Text = "WtbPrint"
        Me.WtbPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbPrint.ToolTipText = Nothing
        Me.WtbPrint.UseVisualStyleBackColor = False
        '
        'CmbFilterMonth
        '
        Me.CmbFilterMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFilterMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilterMonth.FormattingEnabled = True
        Me.CmbFilterMonth.Location = New System.Drawing.Point(990, 6)
        Me.CmbFilterMonth.Margin = New System.Windows.Forms.Padding(3, 3, 7, 3)
        Me.CmbFilterMonth.Name = "CmbFilterMonth"
        Me.CmbFilterMonth.Size = New System.Drawing.Size(115, 28)
        Me.CmbFilterMonth.TabIndex = 7
        '
        'CmbFilterYear
        '
        Me.CmbFilterYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFilterYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilterYear.FormattingEnabled = True
        Me.CmbFilterYear.Location = New System.Drawing.Point(1112, 6)
        Me.CmbFilterYear.Margin = New System.Windows.Forms.Padding(3, 3, 7, 3)
        Me.CmbFilterYear.Name = "CmbFilterYear"
        Me.CmbFilterYear.Size = New System.Drawing.Size(75, 28)
        Me.CmbFilterYear.TabIndex = 8
        '
        'LabFilter
        '
        Me.LabFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabFilter.AutoSize = True
        Me.LabFilter.Location = New System.Drawing.Point(920, 9)
        Me.LabFilter.Name = "LabFilter"
        Me.LabFilter.Size = New System.Drawing.Size(71, 20)
        Me.LabFilter.TabIndex = 6
        Me.LabFilter.Text = "LabFilter"
        '
        'WtbPreview
        '
        Me.WtbPreview.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPreview.BorderColor = System.Drawing.Color.Silver
        Me.WtbPreview.BorderSize = 2
        Me.WtbPreview.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPreview.FlatAppearance.BorderSize = 2
        Me.WtbPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPreview.Image = My.Resources.Resources.preview4_icon
        Me.WtbPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbPreview.Location = New System.Drawing.Point(591, 0)
        Me.WtbPreview.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbPreview.Name = "WtbPreview"
        Me.WtbPreview.Size = New System.Drawing.Size(140, 38)
        Me.WtbPreview.TabIndex = 4
        Me.WtbPreview.Text = "WtbPreview"
        Me.WtbPreview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbPreview.ToolTipText = Nothing
        Me.WtbPreview.UseVisualStyleBackColor = False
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
        Me.WtbDelete.TabIndex = 3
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
        Me.WtbEdit.TabIndex = 2
        Me.WtbEdit.Text = "WtbEdit"
        Me.WtbEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbEdit.ToolTipText = Nothing
        Me.WtbEdit.UseVisualStyleBackColor = False
        '
        'WtbSerialEnter
        '
        Me.WtbSerialEnter.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSerialEnter.BorderColor = System.Drawing.Color.Silver
        Me.WtbSerialEnter.BorderSize = 2
        Me.WtbSerialEnter.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSerialEnter.FlatAppearance.BorderSize = 2
        Me.WtbSerialEnter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSerialEnter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSerialEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSerialEnter.Image = My.Resources.Resources.serial_icon
        Me.WtbSerialEnter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbSerialEnter.Location = New System.Drawing.Point(445, 0)
        Me.WtbSerialEnter.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbSerialEnter.Name = "WtbSerialEnter"
        Me.WtbSerialEnter.Size = New System.Drawing.Size(140, 38)
        Me.WtbSerialEnter.TabIndex = 1
        Me.WtbSerialEnter.Text = "WtbSerialEnter"
        Me.WtbSerialEnter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbSerialEnter.ToolTipText = Nothing
        Me.WtbSerialEnter.UseVisualStyleBackColor = False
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
        'DgvWorktime
        '
        Me.DgvWorktime.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TlpWorktime.SetColumnSpan(Me.DgvWorktime, 3)
        Me.DgvWorktime.ContextMenuStrip = Me.CmsWorktime
        Me.DgvWorktime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvWorktime.Location = New System.Drawing.Point(10, 44)
        Me.DgvWorktime.Margin = New System.Windows.Forms.Padding(10, 0, 10, 3)
        Me.DgvWorktime.Name = "DgvWorktime"
        Me.DgvWorktime.Size = New System.Drawing.Size(1180, 423)
        Me.DgvWorktime.TabIndex = 0
        '
        'CmsWorktime
        '
        Me.CmsWorktime.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmsWorktime.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiNew, Me.TsmiSerialEnter, Me.TsmiEdit, Me.ToolStripSeparator1, Me.TsmiDelete, Me.ToolStripSeparator2, Me.TsmiFilterToday, Me.ToolStripSeparator3, Me.TsmiPreview, Me.TsmiPrint})
        Me.CmsWorktime.Name = "CmsWorktime"
        Me.CmsWorktime.Size = New System.Drawing.Size(246, 204)
        '
        'TsmiNew
        '
        Me.TsmiNew.Image = My.Resources.Resources.new3_icon
        Me.TsmiNew.Name = "TsmiNew"
        Me.TsmiNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.TsmiNew.Size = New System.Drawing.Size(245, 26)
        Me.TsmiNew.Text = "TsmiNew"
        '
        'TsmiSerialEnter
        '
        Me.TsmiSerialEnter.Image = My.Resources.Resources.serial_icon
        Me.TsmiSerialEnter.Name = "TsmiSerialEnter"
        Me.TsmiSerialEnter.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.TsmiSerialEnter.Size = New System.Drawing.Size(245, 26)
        Me.TsmiSerialEnter.Text = "TsmiSerialEnter"
        '
        'TsmiEdit
        '
        Me.TsmiEdit.Image = My.Resources.Resources.edit2_icon
        Me.TsmiEdit.Name = "TsmiEdit"
        Me.TsmiEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.TsmiEdit.Size = New System.Drawing.Size(245, 26)
        Me.TsmiEdit.Text = "TsmiEdit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(242, 6)
        '
        'TsmiDelete
        '
        Me.TsmiDelete.Image = My.Resources.Resources.delete_icon
        Me.TsmiDelete.Name = "TsmiDelete"
        Me.TsmiDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.TsmiDelete.Size = New System.Drawing.Size(245, 26)
        Me.TsmiDelete.Text = "TsmiDelete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(242, 6)
        '
        'TsmiFilterToday
        '
        Me.TsmiFilterToday.Image = My.Resources.Resources.filter_icon
        Me.TsmiFilterToday.Name = "TsmiFilterToday"
        Me.TsmiFilterToday.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.TsmiFilterToday.Size = New System.Drawing.Size(245, 26)
        Me.TsmiFilterToday.Text = "TsmiFilterToday"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(242, 6)
        '
        'TsmiPreview
        '
        Me.TsmiPreview.Image = My.Resources.Resources.preview4_icon
        Me.TsmiPreview.Name = "TsmiPreview"
        Me.TsmiPreview.Size = New System.Drawing.Size(245, 26)
        Me.TsmiPreview.Text = "TsmiPreview"
        '
        'TsmiPrint
        '
        Me.TsmiPrint.Image = My.Resources.Resources.print2_icon
        Me.TsmiPrint.Name = "TsmiPrint"
        Me.TsmiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TsmiPrint.Size = New System.Drawing.Size(245, 26)
        Me.TsmiPrint.Text = "TsmiPrint"
        '
        'PanSummary1
        '
        Me.PanSummary1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary1.Controls.Add(Me.LabValueRealOvertime)
        Me.PanSummary1.Controls.Add(Me.LabRealOvertime)
        Me.PanSummary1.Controls.Add(Me.LabValueOvertime)
        Me.PanSummary1.Controls.Add(Me.LabOvertime)
        Me.PanSummary1.Controls.Add(Me.LabValueRealWorkingHours)
        Me.PanSummary1.Controls.Add(Me.LabRealWorkingHours)
        Me.PanSummary1.Controls.Add(Me.LabValueWorkingHours)
        Me.PanSummary1.Controls.Add(Me.LabWorkingHours)
        Me.PanSummary1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary1.Location = New System.Drawing.Point(10, 473)
        Me.PanSummary1.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.PanSummary1.Name = "PanSummary1"
        Me.PanSummary1.Size = New System.Drawing.Size(347, 124)
        Me.PanSummary1.TabIndex = 2
        '
        'LabValueRealOvertime
        '
        Me.LabValueRealOvertime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueRealOvertime.Location = New System.Drawing.Point(200, 93)
        Me.LabValueRealOvertime.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueRealOvertime.Name = "LabValueRealOvertime"
        Me.LabValueRealOvertime.Size = New System.Drawing.Size(90, 22)
        Me.LabValueRealOvertime.TabIndex = 7
        Me.LabValueRealOvertime.Text = "000.0000"
        Me.LabValueRealOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabRealOvertime
        '
        Me.LabRealOvertime.AutoSize = True
        Me.LabRealOvertime.Location = New System.Drawing.Point(10, 94)
        Me.LabRealOvertime.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabRealOvertime.Name = "LabRealOvertime"
        Me.LabRealOvertime.Size = New System.Drawing.Size(132, 20)
        Me.LabRealOvertime.TabIndex = 6
        Me.LabRealOvertime.Text = "LabRealOvertime"
        '
        'LabValueOvertime
        '
        Me.LabValueOvertime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueOvertime.Location = New System.Drawing.Point(200, 65)
        Me.LabValueOvertime.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueOvertime.Name = "LabValueOvertime"
        Me.LabValueOvertime.Size = New System.Drawing.Size(90, 22)
        Me.LabValueOvertime.TabIndex = 5
        Me.LabValueOvertime.Text = "000.00"
        Me.LabValueOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabOvertime
        '
        Me.LabOvertime.AutoSize = True
        Me.LabOvertime.Location = New System.Drawing.Point(10, 66)
        Me.LabOvertime.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabOvertime.Name = "LabOvertime"
        Me.LabOvertime.Size = New System.Drawing.Size(99, 20)
        Me.LabOvertime.TabIndex = 4
        Me.LabOvertime.Text = "LabOvertime"
        '
        'LabValueRealWorkingHours
        '
        Me.LabValueRealWorkingHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueRealWorkingHours.Location = New System.Drawing.Point(200, 37)
        Me.LabValueRealWorkingHours.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueRealWorkingHours.Name = "LabValueRealWorkingHours"
        Me.LabValueRealWorkingHours.Size = New System.Drawing.Size(90, 22)
        Me.LabValueRealWorkingHours.TabIndex = 3
        Me.LabValueRealWorkingHours.Text = "000.0000"
        Me.LabValueRealWorkingHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabRealWorkingHours
        '
        Me.LabRealWorkingHours.AutoSize = True
        Me.LabRealWorkingHours.Location = New System.Drawing.Point(10, 38)
        Me.LabRealWorkingHours.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabRealWorkingHours.Name = "LabRealWorkingHours"
        Me.LabRealWorkingHours.Size = New System.Drawing.Size(170, 20)
        Me.LabRealWorkingHours.TabIndex = 2
        Me.LabRealWorkingHours.Text = "LabRealWorkingHours"
        '
        'LabValueWorkingHours
        '
        Me.LabValueWorkingHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueWorkingHours.Location = New System.Drawing.Point(200, 9)
        Me.LabValueWorkingHours.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueWorkingHours.Name = "LabValueWorkingHours"
        Me.LabValueWorkingHours.Size = New System.Drawing.Size(90, 22)
        Me.LabValueWorkingHours.TabIndex = 1
        Me.LabValueWorkingHours.Text = "000.0000"
        Me.LabValueWorkingHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabWorkingHours
        '
        Me.LabWorkingHours.AutoSize = True
        Me.LabWorkingHours.Location = New System.Drawing.Point(10, 10)
        Me.LabWorkingHours.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabWorkingHours.Name = "LabWorkingHours"
        Me.LabWorkingHours.Size = New System.Drawing.Size(137, 20)
        Me.LabWorkingHours.TabIndex = 0
        Me.LabWorkingHours.Text = "LabWorkingHours"
        '
        'PanSummary2
        '
        Me.PanSummary2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary2.Controls.Add(Me.LabValueRemainingHolidays)
        Me.PanSummary2.Controls.Add(Me.LabRemainingHolidays)
        Me.PanSummary2.Controls.Add(Me.LabValueShortTimeWorkDays)
        Me.PanSummary2.Controls.Add(Me.LabShortTimeWorkDays)
        Me.PanSummary2.Controls.Add(Me.LabValueSickDays)
        Me.PanSummary2.Controls.Add(Me.LabSickDays)
        Me.PanSummary2.Controls.Add(Me.LabValueOwnHolidays)
        Me.PanSummary2.Controls.Add(Me.LabOwnHolidays)
        Me.PanSummary2.Controls.Add(Me.LabValuePublicHolidays)
        Me.PanSummary2.Controls.Add(Me.LabPublicHolidays)
        Me.PanSummary2.Controls.Add(Me.LabValueHolidays)
        Me.PanSummary2.Controls.Add(Me.LabHolidays)
        Me.PanSummary2.Controls.Add(Me.LabValueWorkingDays)
        Me.PanSummary2.Controls.Add(Me.LabWorkingDays)
        Me.PanSummary2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary2.Location = New System.Drawing.Point(363, 473)
        Me.PanSummary2.Name = "PanSummary2"
        Me.PanSummary2.Size = New System.Drawing.Size(498, 124)
        Me.PanSummary2.TabIndex = 3
        '
        'LabValueRemainingHolidays
        '
        Me.LabValueRemainingHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueRemainingHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabValueRemainingHolidays.Location = New System.Drawing.Point(395, 93)
        Me.LabValueRemainingHolidays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueRemainingHolidays.Name = "LabValueRemainingHolidays"
        Me.LabValueRemainingHolidays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueRemainingHolidays.TabIndex = 13
        Me.LabValueRemainingHolidays.Text = "99.0"
        Me.LabValueRemainingHolidays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabRemainingHolidays
        '
        Me.LabRemainingHolidays.AutoSize = True
        Me.LabRemainingHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabRemainingHolidays.Location = New System.Drawing.Point(225, 94)
        Me.LabRemainingHolidays.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabRemainingHolidays.Name = "LabRemainingHolidays"
        Me.LabRemainingHolidays.Size = New System.Drawing.Size(192, 20)
        Me.LabRemainingHolidays.TabIndex = 12
        Me.LabRemainingHolidays.Text = "LabRemainingHolidays"
        '
        'LabValueShortTimeWorkDays
        '
        Me.LabValueShortTimeWorkDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueShortTimeWorkDays.Location = New System.Drawing.Point(395, 37)
        Me.LabValueShortTimeWorkDays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueShortTimeWorkDays.Name = "LabValueShortTimeWorkDays"
        Me.LabValueShortTimeWorkDays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueShortTimeWorkDays.TabIndex = 11
        Me.LabValueShortTimeWorkDays.Text = "000"
        Me.LabValueShortTimeWorkDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabShortTimeWorkDays
        '
        Me.LabShortTimeWorkDays.AutoSize = True
        Me.LabShortTimeWorkDays.Location = New System.Drawing.Point(225, 38)
        Me.LabShortTimeWorkDays.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabShortTimeWorkDays.Name = "LabShortTimeWorkDays"
        Me.LabShortTimeWorkDays.Size = New System.Drawing.Size(182, 20)
        Me.LabShortTimeWorkDays.TabIndex = 10
        Me.LabShortTimeWorkDays.Text = "LabShortTimeWorkDays"
        '
        'LabValueSickDays
        '
        Me.LabValueSickDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueSickDays.Location = New System.Drawing.Point(395, 9)
        Me.LabValueSickDays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueSickDays.Name = "LabValueSickDays"
        Me.LabValueSickDays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueSickDays.TabIndex = 9
        Me.LabValueSickDays.Text = "000"
        Me.LabValueSickDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabSickDays
        '
        Me.LabSickDays.AutoSize = True
        Me.LabSickDays.Location = New System.Drawing.Point(225, 10)
        Me.LabSickDays.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabSickDays.Name = "LabSickDays"
        Me.LabSickDays.Size = New System.Drawing.Size(102, 20)
        Me.LabSickDays.TabIndex = 8
        Me.LabSickDays.Text = "LabSickDays"
        '
        'LabValueOwnHolidays
        '
        Me.LabValueOwnHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueOwnHolidays.Location = New System.Drawing.Point(160, 93)
        Me.LabValueOwnHolidays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueOwnHolidays.Name = "LabValueOwnHolidays"
        Me.LabValueOwnHolidays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueOwnHolidays.TabIndex = 7
        Me.LabValueOwnHolidays.Text = "000"
        Me.LabValueOwnHolidays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabOwnHolidays
        '
        Me.LabOwnHolidays.AutoSize = True
        Me.LabOwnHolidays.Location = New System.Drawing.Point(10, 94)
        Me.LabOwnHolidays.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabOwnHolidays.Name = "LabOwnHolidays"
        Me.LabOwnHolidays.Size = New System.Drawing.Size(128, 20)
        Me.LabOwnHolidays.TabIndex = 6
        Me.LabOwnHolidays.Text = "LabOwnHolidays"
        '
        'LabValuePublicHolidays
        '
        Me.LabValuePublicHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValuePublicHolidays.Location = New System.Drawing.Point(160, 65)
        Me.LabValuePublicHolidays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValuePublicHolidays.Name = "LabValuePublicHolidays"
        Me.LabValuePublicHolidays.Size = New System.Drawing.Size(50, 22)
        Me.LabValuePublicHolidays.TabIndex = 5
        Me.LabValuePublicHolidays.Text = "000"
        Me.LabValuePublicHolidays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabPublicHolidays
        '
        Me.LabPublicHolidays.AutoSize = True
        Me.LabPublicHolidays.Location = New System.Drawing.Point(10, 66)
        Me.LabPublicHolidays.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabPublicHolidays.Name = "LabPublicHolidays"
        Me.LabPublicHolidays.Size = New System.Drawing.Size(138, 20)
        Me.LabPublicHolidays.TabIndex = 4
        Me.LabPublicHolidays.Text = "LabPublicHolidays"
        '
        'LabValueHolidays
        '
        Me.LabValueHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueHolidays.Location = New System.Drawing.Point(160, 37)
        Me.LabValueHolidays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueHolidays.Name = "LabValueHolidays"
        Me.LabValueHolidays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueHolidays.TabIndex = 3
        Me.LabValueHolidays.Text = "000"
        Me.LabValueHolidays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabHolidays
        '
        Me.LabHolidays.AutoSize = True
        Me.LabHolidays.Location = New System.Drawing.Point(10, 38)
        Me.LabHolidays.Margin = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.LabHolidays.Name = "LabHolidays"
        Me.LabHolidays.Size = New System.Drawing.Size(96, 20)
        Me.LabHolidays.TabIndex = 2
        Me.LabHolidays.Text = "LabHolidays"
        '
        'LabValueWorkingDays
        '
        Me.LabValueWorkingDays.BackColor = System.Drawing.SystemColors.Control
        Me.LabValueWorkingDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueWorkingDays.Location = New System.Drawing.Point(160, 9)
        Me.LabValueWorkingDays.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueWorkingDays.Name = "LabValueWorkingDays"
        Me.LabValueWorkingDays.Size = New System.Drawing.Size(50, 22)
        Me.LabValueWorkingDays.TabIndex = 1
        Me.LabValueWorkingDays.Text = "000"
        Me.LabValueWorkingDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabWorkingDays
        '
        Me.LabWorkingDays.AutoSize = True
        Me.LabWorkingDays.Location = New System.Drawing.Point(10, 10)
        Me.LabWorkingDays.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabWorkingDays.Name = "LabWorkingDays"
        Me.LabWorkingDays.Size = New System.Drawing.Size(130, 20)
        Me.LabWorkingDays.TabIndex = 0
        Me.LabWorkingDays.Text = "LabWorkingDays"
        '
        'PanSummary3
        '
        Me.PanSummary3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary3.Controls.Add(Me.LabValueHrs200)
        Me.PanSummary3.Controls.Add(Me.LabHrs200)
        Me.PanSummary3.Controls.Add(Me.LabValueHrs100)
        Me.PanSummary3.Controls.Add(Me.LabHrs100)
        Me.PanSummary3.Controls.Add(Me.LabValueHrs050)
        Me.PanSummary3.Controls.Add(Me.LabHrs050)
        Me.PanSummary3.Controls.Add(Me.LabValueHrs025)
        Me.PanSummary3.Controls.Add(Me.LabHrs025)
        Me.PanSummary3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary3.Location = New System.Drawing.Point(867, 473)
        Me.PanSummary3.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.PanSummary3.Name = "PanSummary3"
        Me.PanSummary3.Size = New System.Drawing.Size(323, 124)
        Me.PanSummary3.TabIndex = 4
        '
        'LabValueHrs200
        '
        Me.LabValueHrs200.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueHrs200.Location = New System.Drawing.Point(200, 93)
        Me.LabValueHrs200.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueHrs200.Name = "LabValueHrs200"
        Me.LabValueHrs200.Size = New System.Drawing.Size(75, 22)
        Me.LabValueHrs200.TabIndex = 7
        Me.LabValueHrs200.Text = "000.0000"
        Me.LabValueHrs200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabHrs200
        '
        Me.LabHrs200.AutoSize = True
        Me.LabHrs200.Location = New System.Drawing.Point(10, 94)
        Me.LabHrs200.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabHrs200.Name = "LabHrs200"
        Me.LabHrs200.Size = New System.Drawing.Size(88, 20)
        Me.LabHrs200.TabIndex = 3
        Me.LabHrs200.Text = "LabHrs200"
        '
        'LabValueHrs100
        '
        Me.LabValueHrs100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueHrs100.Location = New System.Drawing.Point(200, 65)
        Me.LabValueHrs100.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueHrs100.Name = "LabValueHrs100"
        Me.LabValueHrs100.Size = New System.Drawing.Size(75, 22)
        Me.LabValueHrs100.TabIndex = 6
        Me.LabValueHrs100.Text = "000.0000"
        Me.LabValueHrs100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabHrs100
        '
        Me.LabHrs100.AutoSize = True
        Me.LabHrs100.Location = New System.Drawing.Point(10, 66)
        Me.LabHrs100.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabHrs100.Name = "LabHrs100"
        Me.LabHrs100.Size = New System.Drawing.Size(88, 20)
        Me.LabHrs100.TabIndex = 2
        Me.LabHrs100.Text = "LabHrs100"
        '
        'LabValueHrs050
        '
        Me.LabValueHrs050.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueHrs050.Location = New System.Drawing.Point(200, 37)
        Me.LabValueHrs050.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueHrs050.Name = "LabValueHrs050"
        Me.LabValueHrs050.Size = New System.Drawing.Size(75, 22)
        Me.LabValueHrs050.TabIndex = 5
        Me.LabValueHrs050.Text = "000.0000"
        Me.LabValueHrs050.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabHrs050
        '
        Me.LabHrs050.AutoSize = True
        Me.LabHrs050.Location = New System.Drawing.Point(10, 38)
        Me.LabHrs050.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabHrs050.Name = "LabHrs050"
        Me.LabHrs050.Size = New System.Drawing.Size(88, 20)
        Me.LabHrs050.TabIndex = 1
        Me.LabHrs050.Text = "LabHrs050"
        '
        'LabValueHrs025
        '
        Me.LabValueHrs025.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueHrs025.Location = New System.Drawing.Point(200, 9)
        Me.LabValueHrs025.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueHrs025.Name = "LabValueHrs025"
        Me.LabValueHrs025.Size = New System.Drawing.Size(75, 22)
        Me.LabValueHrs025.TabIndex = 4
        Me.LabValueHrs025.Text = "000.0000"
        Me.LabValueHrs025.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabHrs025
        '
        Me.LabHrs025.AutoSize = True
        Me.LabHrs025.Location = New System.Drawing.Point(10, 10)
        Me.LabHrs025.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabHrs025.Name = "LabHrs025"
        Me.LabHrs025.Size = New System.Drawing.Size(88, 20)
        Me.LabHrs025.TabIndex = 0
        Me.LabHrs025.Text = "LabHrs025"
        '
        'UcWorktime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpWorktime)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcWorktime"
        Me.Size = New System.Drawing.Size(1200, 600)
        Me.TlpWorktime.ResumeLayout(False)
        Me.PanMenu.ResumeLayout(False)
        Me.PanMenu.PerformLayout()
        CType(Me.DgvWorktime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsWorktime.ResumeLayout(False)
        Me.PanSummary1.ResumeLayout(False)
        Me.PanSummary1.PerformLayout()
        Me.PanSummary2.ResumeLayout(False)
        Me.PanSummary2.PerformLayout()
        Me.PanSummary3.ResumeLayout(False)
        Me.PanSummary3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpWorktime As TableLayoutPanel
    Friend WithEvents PanMenu As Panel
    Friend WithEvents DgvWorktime As DataGridView
    Friend WithEvents PanSummary1 As Panel
    Friend WithEvents PanSummary2 As Panel
    Friend WithEvents PanSummary3 As Panel
    Friend WithEvents TtWorktime As ToolTip
    Friend WithEvents CmbFilterYear As ComboBox
    Friend WithEvents CmbFilterMonth As ComboBox
    Friend WithEvents LabFilter As Label
    Friend WithEvents LabWorkingHours As Label
    Friend WithEvents LabRealWorkingHours As Label
    Friend WithEvents LabOvertime As Label
    Friend WithEvents LabRealOvertime As Label
    Friend WithEvents LabValueWorkingHours As Label
    Friend WithEvents LabValueRealWorkingHours As Label
    Friend WithEvents LabValueOvertime As Label
    Friend WithEvents LabValueRealOvertime As Label
    Friend WithEvents LabWorkingDays As Label
    Friend WithEvents LabValueWorkingDays As Label
    Friend WithEvents LabHolidays As Label
    Friend WithEvents LabValueHolidays As Label
    Friend WithEvents LabPublicHolidays As Label
    Friend WithEvents LabValuePublicHolidays As Label
    Friend WithEvents LabOwnHolidays As Label
    Friend WithEvents LabValueOwnHolidays As Label
    Friend WithEvents LabSickDays As Label
    Friend WithEvents LabValueSickDays As Label
    Friend WithEvents LabShortTimeWorkDays As Label
    Friend WithEvents LabValueShortTimeWorkDays As Label
    Friend WithEvents LabRemainingHolidays As Label
    Friend WithEvents LabValueRemainingHolidays As Label
    Friend WithEvents LabHrs025 As Label
    Friend WithEvents LabValueHrs025 As Label
    Friend WithEvents LabHrs050 As Label
    Friend WithEvents LabValueHrs050 As Label
    Friend WithEvents LabHrs100 As Label
    Friend WithEvents LabValueHrs100 As Label
    Friend WithEvents LabHrs200 As Label
    Friend WithEvents LabValueHrs200 As Label
    Friend WithEvents CmsWorktime As ContextMenuStrip
    Friend WithEvents TsmiNew As ToolStripMenuItem
    Friend WithEvents TsmiEdit As ToolStripMenuItem
    Friend WithEvents TsmiSerialEnter As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TsmiPreview As ToolStripMenuItem
    Friend WithEvents TsmiPrint As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TsmiDelete As ToolStripMenuItem
    Friend WithEvents TsmiFilterToday As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents WtbNew As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSerialEnter As Wt3_Button.WorktimeButton
    Friend WithEvents WtbEdit As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDelete As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPreview As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPrint As Wt3_Button.WorktimeButton
End Class
