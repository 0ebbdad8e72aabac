<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcExpenses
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
        Me.TlpExpenses = New System.Windows.Forms.TableLayoutPanel()
        Me.PanMenu = New System.Windows.Forms.Panel()
        Me.WtbNew = New Wt3_Button.WorktimeButton()
        Me.WtbEdit = New Wt3_Button.WorktimeButton()
        Me.WtbDelete = New Wt3_Button.WorktimeButton()
        Me.WtbPreview = New Wt3_Button.WorktimeButton()
        Me.WtbPrint = New Wt3_Button.WorktimeButton()
        Me.CmbFilterMonth = New System.Windows.Forms.ComboBox()
        Me.CmbFilterYear = New System.Windows.Forms.ComboBox()
        Me.LabFilter = New System.Windows.Forms.Label()
        Me.DgvExpenses = New System.Windows.Forms.DataGridView()
        Me.CmsExpenses = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiFilterToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanSummary1 = New System.Windows.Forms.Panel()
        Me.LabTotal = New System.Windows.Forms.Label()
        Me.LabValueTotal = New System.Windows.Forms.Label()
        Me.LabUntaxed = New System.Windows.Forms.Label()
        Me.LabValueUntaxed = New System.Windows.Forms.Label()
        Me.LabTaxable = New System.Windows.Forms.Label()
        Me.LabValueTaxable = New System.Windows.Forms.Label()
        Me.LabTotReductions = New System.Windows.Forms.Label()
        Me.LabValueTotReductions = New System.Windows.Forms.Label()
        Me.PanSummary2 = New System.Windows.Forms.Panel()
        Me.LabTotHotel = New System.Windows.Forms.Label()
        Me.LabValueTotHotel = New System.Windows.Forms.Label()
        Me.LabTotCar = New System.Windows.Forms.Label()
        Me.LabValueTotCar = New System.Windows.Forms.Label()
        Me.LabTotOthers = New System.Windows.Forms.Label()
        Me.LabValueTotOthers = New System.Windows.Forms.Label()
        Me.LabReceipts = New System.Windows.Forms.Label()
        Me.LabValueReceipts = New System.Windows.Forms.Label()
        Me.LabTotPayments = New System.Windows.Forms.Label()
        Me.LabValueTotPayments = New System.Windows.Forms.Label()
        Me.PanSummary3 = New System.Windows.Forms.Panel()
        Me.LabSummary = New System.Windows.Forms.Label()
        Me.LabTotExpenses = New System.Windows.Forms.Label()
        Me.LabValueTotExpenses = New System.Windows.Forms.Label()
        Me.LabTotCost = New System.Windows.Forms.Label()
        Me.LabValueTotCost = New System.Windows.Forms.Label()
        Me.LabPayout = New System.Windows.Forms.Label()
        Me.LabValuePayout = New System.Windows.Forms.Label()
        Me.TtExpenses = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlpExpenses.SuspendLayout()
        Me.PanMenu.SuspendLayout()
        CType(Me.DgvExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsExpenses.SuspendLayout()
        Me.PanSummary1.SuspendLayout()
        Me.PanSummary2.SuspendLayout()
        Me.PanSummary3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpExpenses
        '
        Me.TlpExpenses.ColumnCount = 3
        Me.TlpExpenses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TlpExpenses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.0!))
        Me.TlpExpenses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TlpExpenses.Controls.Add(Me.PanMenu, 0, 0)
        Me.TlpExpenses.Controls.Add(Me.DgvExpenses, 0, 1)
        Me.TlpExpenses.Controls.Add(Me.PanSummary1, 0, 2)
        Me.TlpExpenses.Controls.Add(Me.PanSummary2, 1, 2)
        Me.TlpExpenses.Controls.Add(Me.PanSummary3, 2, 2)
        Me.TlpExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpExpenses.Location = New System.Drawing.Point(0, 0)
        Me.TlpExpenses.Name = "TlpExpenses"
        Me.TlpExpenses.RowCount = 3
        Me.TlpExpenses.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TlpExpenses.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpExpenses.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TlpExpenses.Size = New System.Drawing.Size(1200, 600)
        Me.TlpExpenses.TabIndex = 0
        '
        'PanMenu
        '
        Me.TlpExpenses.SetColumnSpan(Me.PanMenu, 3)
        Me.PanMenu.Controls.Add(Me.CmbFilterYear)
        Me.PanMenu.Controls.Add(Me.CmbFilterMonth)
        Me.PanMenu.Controls.Add(Me.LabFilter)
        Me.PanMenu.Controls.Add(Me.WtbPrint)
        Me.PanMenu.Controls.Add(Me.WtbPreview)
        Me.PanMenu.Controls.Add(Me.WtbDelete)
        Me.PanMenu.Controls.Add(Me.WtbEdit)
        Me.PanMenu.Controls.Add(Me.WtbNew)
        Me.PanMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanMenu.Location = New System.Drawing.Point(3, 3)
        Me.PanMenu.Name = "PanMenu"
        Me.PanMenu.Size = New System.Drawing.Size(1194, 38)
        Me.PanMenu.TabIndex = 1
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
        Me.WtbNew.Image = My.Resources.Resources.new2_icon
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
        Me.WtbEdit.Image = My.Resources.Resources.edit_icon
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
        Me.WtbPreview.Image = My.Resources.Resources.preview3_icon
        Me.WtbPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbPreview.Location = New System.Drawing.Point(445, 0)
        Me.WtbPreview.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbPreview.Name = "WtbPreview"
        Me.WtbPreview.Size = New System.Drawing.Size(140, 38)
        Me.WtbPreview.TabIndex = 3
        Me.WtbPreview.Text = "WtbPreview"
        Me.WtbPreview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbPreview.ToolTipText = Nothing
        Me.WtbPreview.UseVisualStyleBackColor = False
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
        Me.WtbPrint.Image = My.Resources.Resources.print_icon
        Me.WtbPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WtbPrint.Location = New System.Drawing.Point(591, 0)
        Me.WtbPrint.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.WtbPrint.Name = "WtbPrint"
        Me.WtbPrint.Size = New System.Drawing.Size(140, 38)
        Me.WtbPrint.TabIndex = 4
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
        Me.CmbFilterMonth.TabIndex = 6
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
        Me.CmbFilterYear.TabIndex = 7
        '
        'LabFilter
        '
        Me.LabFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabFilter.AutoSize = True
        Me.LabFilter.Location = New System.Drawing.Point(920, 9)
        Me.LabFilter.Name = "LabFilter"
        Me.LabFilter.Size = New System.Drawing.Size(71, 20)
        Me.LabFilter.TabIndex = 5
        Me.LabFilter.Text = "LabFilter"
        '
        'DgvExpenses
        '
        Me.DgvExpenses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TlpExpenses.SetColumnSpan(Me.DgvExpenses, 3)
        Me.DgvExpenses.ContextMenuStrip = Me.CmsExpenses
        Me.DgvExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvExpenses.Location = New System.Drawing.Point(10, 44)
        Me.DgvExpenses.Margin = New System.Windows.Forms.Padding(10, 0, 10, 3)
        Me.DgvExpenses.Name = "DgvExpenses"
        Me.DgvExpenses.Size = New System.Drawing.Size(1180, 423)
        Me.DgvExpenses.TabIndex = 0
        '
        'CmsExpenses
        '
        Me.CmsExpenses.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmsExpenses.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiNew, Me.TsmiEdit, Me.ToolStripSeparator1, Me.TsmiDelete, Me.ToolStripSeparator2, Me.TsmiFilterToday, Me.ToolStripSeparator3, Me.TsmiPreview, Me.TsmiPrint})
        Me.CmsExpenses.Name = "CmsExpenses"
        Me.CmsExpenses.Size = New System.Drawing.Size(246, 178)
        '
        'TsmiNew
        '
        Me.TsmiNew.Image = My.Resources.Resources.new2_icon
        Me.TsmiNew.Name = "TsmiNew"
        Me.TsmiNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.TsmiNew.Size = New System.Drawing.Size(245, 26)
        Me.TsmiNew.Text = "TsmiNew"
        '
        'TsmiEdit
        '
        Me.TsmiEdit.Image = My.Resources.Resources.edit_icon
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
        Me.TsmiPreview.Image = My.Resources.Resources.preview3_icon
        Me.TsmiPreview.Name = "TsmiPreview"
        Me.TsmiPreview.Size = New System.Drawing.Size(245, 26)
        Me.TsmiPreview.Text = "TsmiPreview"
        '
        'TsmiPrint
        '
        Me.TsmiPrint.Image = My.Resources.Resources.print_icon
        Me.TsmiPrint.Name = "TsmiPrint"
        Me.TsmiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TsmiPrint.Size = New System.Drawing.Size(245, 26)
        Me.TsmiPrint.Text = "TsmiPrint"
        '
        'PanSummary1
        '
        Me.PanSummary1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary1.Controls.Add(Me.LabValueTotReductions)
        Me.PanSummary1.Controls.Add(Me.LabTotReductions)
        Me.PanSummary1.Controls.Add(Me.LabValueTaxable)
        Me.PanSummary1.Controls.Add(Me.LabTaxable)
        Me.PanSummary1.Controls.Add(Me.LabValueUntaxed)
        Me.PanSummary1.Controls.Add(Me.LabUntaxed)
        Me.PanSummary1.Controls.Add(Me.LabValueTotal)
        Me.PanSummary1.Controls.Add(Me.LabTotal)
        Me.PanSummary1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary1.Location = New System.Drawing.Point(10, 473)
        Me.PanSummary1.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.PanSummary1.Name = "PanSummary1"
        Me.PanSummary1.Size = New System.Drawing.Size(347, 124)
        Me.PanSummary1.TabIndex = 2
        '
        'LabTotal
        '
        Me.LabTotal.AutoSize = True
        Me.LabTotal.Location = New System.Drawing.Point(10, 10)
        Me.LabTotal.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabTotal.Name = "LabTotal"
        Me.LabTotal.Size = New System.Drawing.Size(120, 20)
        Me.LabTotal.TabIndex = 0
        Me.LabTotal.Text = "LabTotal"
        '
        'LabValueTotal
        '
        Me.LabValueTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotal.Location = New System.Drawing.Point(190, 9)
        Me.LabValueTotal.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotal.Name = "LabValueTotal"
        Me.LabValueTotal.Size = New System.Drawing.Size(100, 22)
        Me.LabValueTotal.TabIndex = 1
        Me.LabValueTotal.Text = "0.00 €"
        Me.LabValueTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabUntaxed
        '
        Me.LabUntaxed.AutoSize = True
        Me.LabUntaxed.Location = New System.Drawing.Point(10, 38)
        Me.LabUntaxed.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabUntaxed.Name = "LabUntaxed"
        Me.LabUntaxed.Size = New System.Drawing.Size(120, 20)
        Me.LabUntaxed.TabIndex = 2
        Me.LabUntaxed.Text = "LabUntaxed"
        '
        'LabValueUntaxed
        '
        Me.LabValueUntaxed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueUntaxed.Location = New System.Drawing.Point(190, 37)
        Me.LabValueUntaxed.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueUntaxed.Name = "LabValueUntaxed"
        Me.LabValueUntaxed.Size = New System.Drawing.Size(100, 22)
        Me.LabValueUntaxed.TabIndex = 3
        Me.LabValueUntaxed.Text = "0.00 €"
        Me.LabValueUntaxed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTaxable
        '
        Me.LabTaxable.AutoSize = True
        Me.LabTaxable.Location = New System.Drawing.Point(10, 66)
        Me.LabTaxable.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTaxable.Name = "LabTaxable"
        Me.LabTaxable.Size = New System.Drawing.Size(120, 20)
        Me.LabTaxable.TabIndex = 4
        Me.LabTaxable.Text = "LabTaxable"
        '
        'LabValueTaxable
        '
        Me.LabValueTaxable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTaxable.Location = New System.Drawing.Point(190, 65)
        Me.LabValueTaxable.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTaxable.Name = "LabValueTaxable"
        Me.LabValueTaxable.Size = New System.Drawing.Size(100, 22)
        Me.LabValueTaxable.TabIndex = 5
        Me.LabValueTaxable.Text = "0.00 €"
        Me.LabValueTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTotReductions
        '
        Me.LabTotReductions.AutoSize = True
        Me.LabTotReductions.Location = New System.Drawing.Point(10, 94)
        Me.LabTotReductions.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotReductions.Name = "LabTotReductions"
        Me.LabTotReductions.Size = New System.Drawing.Size(120, 20)
        Me.LabTotReductions.TabIndex = 6
        Me.LabTotReductions.Text = "LabTotReductions"
        '
        'LabValueTotReductions
        '
        Me.LabValueTotReductions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotReductions.Location = New System.Drawing.Point(190, 93)
        Me.LabValueTotReductions.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotReductions.Name = "LabValueTotReductions"
        Me.LabValueTotReductions.Size = New System.Drawing.Size(100, 22)
        Me.LabValueTotReductions.TabIndex = 7
        Me.LabValueTotReductions.Text = "0.00 €"
        Me.LabValueTotReductions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanSummary2
        '
        Me.PanSummary2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary2.Controls.Add(Me.LabValueTotPayments)
        Me.PanSummary2.Controls.Add(Me.LabTotPayments)
        Me.PanSummary2.Controls.Add(Me.LabValueReceipts)
        Me.PanSummary2.Controls.Add(Me.LabReceipts)
        Me.PanSummary2.Controls.Add(Me.LabValueTotOthers)
        Me.PanSummary2.Controls.Add(Me.LabTotOthers)
        Me.PanSummary2.Controls.Add(Me.LabValueTotCar)
        Me.PanSummary2.Controls.Add(Me.LabTotCar)
        Me.PanSummary2.Controls.Add(Me.LabValueTotHotel)
        Me.PanSummary2.Controls.Add(Me.LabTotHotel)
        Me.PanSummary2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary2.Location = New System.Drawing.Point(363, 473)
        Me.PanSummary2.Name = "PanSummary2"
        Me.PanSummary2.Size = New System.Drawing.Size(498, 124)
        Me.PanSummary2.TabIndex = 3
        '
        'LabTotHotel
        '
        Me.LabTotHotel.AutoSize = True
        Me.LabTotHotel.Location = New System.Drawing.Point(10, 10)
        Me.LabTotHotel.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabTotHotel.Name = "LabTotHotel"
        Me.LabTotHotel.Size = New System.Drawing.Size(120, 20)
        Me.LabTotHotel.TabIndex = 0
        Me.LabTotHotel.Text = "LabTotHotel"
        '
        'LabValueTotHotel
        '
        Me.LabValueTotHotel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotHotel.Location = New System.Drawing.Point(140, 9)
        Me.LabValueTotHotel.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotHotel.Name = "LabValueTotHotel"
        Me.LabValueTotHotel.Size = New System.Drawing.Size(90, 22)
        Me.LabValueTotHotel.TabIndex = 1
        Me.LabValueTotHotel.Text = "0.00 €"
        Me.LabValueTotHotel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTotCar
        '
        Me.LabTotCar.AutoSize = True
        Me.LabTotCar.Location = New System.Drawing.Point(10, 38)
        Me.LabTotCar.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotCar.Name = "LabTotCar"
        Me.LabTotCar.Size = New System.Drawing.Size(120, 20)
        Me.LabTotCar.TabIndex = 2
        Me.LabTotCar.Text = "LabTotCar"
        '
        'LabValueTotCar
        '
        Me.LabValueTotCar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotCar.Location = New System.Drawing.Point(140, 37)
        Me.LabValueTotCar.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotCar.Name = "LabValueTotCar"
        Me.LabValueTotCar.Size = New System.Drawing.Size(90, 22)
        Me.LabValueTotCar.TabIndex = 3
        Me.LabValueTotCar.Text = "0.00 €"
        Me.LabValueTotCar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTotOthers
        '
        Me.LabTotOthers.AutoSize = True
        Me.LabTotOthers.Location = New System.Drawing.Point(10, 66)
        Me.LabTotOthers.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotOthers.Name = "LabTotOthers"
        Me.LabTotOthers.Size = New System.Drawing.Size(120, 20)
        Me.LabTotOthers.TabIndex = 4
        Me.LabTotOthers.Text = "LabTotOthers"
        '
        'LabValueTotOthers
        '
        Me.LabValueTotOthers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotOthers.Location = New System.Drawing.Point(140, 65)
        Me.LabValueTotOthers.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotOthers.Name = "LabValueTotOthers"
        Me.LabValueTotOthers.Size = New System.Drawing.Size(90, 22)
        Me.LabValueTotOthers.TabIndex = 5
        Me.LabValueTotOthers.Text = "0.00 €"
        Me.LabValueTotOthers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabReceipts
        '
        Me.LabReceipts.AutoSize = True
        Me.LabReceipts.Location = New System.Drawing.Point(245, 10)
        Me.LabReceipts.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabReceipts.Name = "LabReceipts"
        Me.LabReceipts.Size = New System.Drawing.Size(120, 20)
        Me.LabReceipts.TabIndex = 6
        Me.LabReceipts.Text = "LabReceipts"
        '
        'LabValueReceipts
        '
        Me.LabValueReceipts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueReceipts.Location = New System.Drawing.Point(395, 9)
        Me.LabValueReceipts.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueReceipts.Name = "LabValueReceipts"
        Me.LabValueReceipts.Size = New System.Drawing.Size(90, 22)
        Me.LabValueReceipts.TabIndex = 7
        Me.LabValueReceipts.Text = "0.00 €"
        Me.LabValueReceipts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTotPayments
        '
        Me.LabTotPayments.AutoSize = True
        Me.LabTotPayments.Location = New System.Drawing.Point(245, 38)
        Me.LabTotPayments.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotPayments.Name = "LabTotPayments"
        Me.LabTotPayments.Size = New System.Drawing.Size(120, 20)
        Me.LabTotPayments.TabIndex = 8
        Me.LabTotPayments.Text = "LabTotPayments"
        '
        'LabValueTotPayments
        '
        Me.LabValueTotPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotPayments.Location = New System.Drawing.Point(395, 37)
        Me.LabValueTotPayments.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotPayments.Name = "LabValueTotPayments"
        Me.LabValueTotPayments.Size = New System.Drawing.Size(90, 22)
        Me.LabValueTotPayments.TabIndex = 9
        Me.LabValueTotPayments.Text = "0.00 €"
        Me.LabValueTotPayments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanSummary3
        '
        Me.PanSummary3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSummary3.Controls.Add(Me.LabValuePayout)
        Me.PanSummary3.Controls.Add(Me.LabPayout)
        Me.PanSummary3.Controls.Add(Me.LabValueTotCost)
        Me.PanSummary3.Controls.Add(Me.LabTotCost)
        Me.PanSummary3.Controls.Add(Me.LabValueTotExpenses)
        Me.PanSummary3.Controls.Add(Me.LabTotExpenses)
        Me.PanSummary3.Controls.Add(Me.LabSummary)
        Me.PanSummary3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanSummary3.Location = New System.Drawing.Point(867, 473)
        Me.PanSummary3.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.PanSummary3.Name = "PanSummary3"
        Me.PanSummary3.Size = New System.Drawing.Size(323, 124)
        Me.PanSummary3.TabIndex = 4
        '
        'LabSummary
        '
        Me.LabSummary.AutoSize = True
        Me.LabSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSummary.Location = New System.Drawing.Point(10, 10)
        Me.LabSummary.Margin = New System.Windows.Forms.Padding(10, 10, 3, 4)
        Me.LabSummary.Name = "LabSummary"
        Me.LabSummary.Size = New System.Drawing.Size(120, 20)
        Me.LabSummary.TabIndex = 0
        Me.LabSummary.Text = "LabSummary"
        '
        'LabTotExpenses
        '
        Me.LabTotExpenses.AutoSize = True
        Me.LabTotExpenses.Location = New System.Drawing.Point(10, 38)
        Me.LabTotExpenses.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotExpenses.Name = "LabTotExpenses"
        Me.LabTotExpenses.Size = New System.Drawing.Size(120, 20)
        Me.LabTotExpenses.TabIndex = 1
        Me.LabTotExpenses.Text = "LabTotExpenses"
        '
        'LabValueTotExpenses
        '
        Me.LabValueTotExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotExpenses.Location = New System.Drawing.Point(190, 37)
        Me.LabValueTotExpenses.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotExpenses.Name = "LabValueTotExpenses"
        Me.LabValueTotExpenses.Size = New System.Drawing.Size(100, 22)
        Me.LabValueTotExpenses.TabIndex = 2
        Me.LabValueTotExpenses.Text = "0.00 €"
        Me.LabValueTotExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabTotCost
        '
        Me.LabTotCost.AutoSize = True
        Me.LabTotCost.Location = New System.Drawing.Point(10, 66)
        Me.LabTotCost.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabTotCost.Name = "LabTotCost"
        Me.LabTotCost.Size = New System.Drawing.Size(120, 20)
        Me.LabTotCost.TabIndex = 3
        Me.LabTotCost.Text = "LabTotCost"
        '
        'LabValueTotCost
        '
        Me.LabValueTotCost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValueTotCost.Location = New System.Drawing.Point(190, 65)
        Me.LabValueTotCost.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValueTotCost.Name = "LabValueTotCost"
        Me.LabValueTotCost.Size = New System.Drawing.Size(100, 22)
        Me.LabValueTotCost.TabIndex = 4
        Me.LabValueTotCost.Text = "0.00 €"
        Me.LabValueTotCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabPayout
        '
        Me.LabPayout.AutoSize = True
        Me.LabPayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabPayout.ForeColor = System.Drawing.Color.Blue
        Me.LabPayout.Location = New System.Drawing.Point(10, 94)
        Me.LabPayout.Margin = New System.Windows.Forms.Padding(10, 4, 3, 4)
        Me.LabPayout.Name = "LabPayout"
        Me.LabPayout.Size = New System.Drawing.Size(120, 20)
        Me.LabPayout.TabIndex = 5
        Me.LabPayout.Text = "LabPayout"
        '
        'LabValuePayout
        '
        Me.LabValuePayout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabValuePayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabValuePayout.ForeColor = System.Drawing.Color.Blue
        Me.LabValuePayout.Location = New System.Drawing.Point(190, 93)
        Me.LabValuePayout.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabValuePayout.Name = "LabValuePayout"
        Me.LabValuePayout.Size = New System.Drawing.Size(100, 22)
        Me.LabValuePayout.TabIndex = 6
        Me.LabValuePayout.Text = "0.00 €"
        Me.LabValuePayout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UcExpenses
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpExpenses)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcExpenses"
        Me.Size = New System.Drawing.Size(1200, 600)
        Me.TlpExpenses.ResumeLayout(False)
        Me.PanMenu.ResumeLayout(False)
        Me.PanMenu.PerformLayout()
        CType(Me.DgvExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsExpenses.ResumeLayout(False)
        Me.PanSummary1.ResumeLayout(False)
        Me.PanSummary1.PerformLayout()
        Me.PanSummary2.ResumeLayout(False)
        Me.PanSummary2.PerformLayout()
        Me.PanSummary3.ResumeLayout(False)
        Me.PanSummary3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpExpenses As TableLayoutPanel
    Friend WithEvents PanMenu As Panel
    Friend WithEvents DgvExpenses As DataGridView
    Friend WithEvents PanSummary1 As Panel
    Friend WithEvents PanSummary2 As Panel
    Friend WithEvents PanSummary3 As Panel
    Friend WithEvents TtExpenses As ToolTip
    Friend WithEvents CmbFilterYear As ComboBox
    Friend WithEvents CmbFilterMonth As ComboBox
    Friend WithEvents LabFilter As Label
    Friend WithEvents LabTotal As Label
    Friend WithEvents LabValueTotal As Label
    Friend WithEvents LabUntaxed As Label
    Friend WithEvents LabValueUntaxed As Label
    Friend WithEvents LabTaxable As Label
    Friend WithEvents LabValueTaxable As Label
    Friend WithEvents LabTotReductions As Label
    Friend WithEvents LabValueTotReductions As Label
    Friend WithEvents LabTotHotel As Label
    Friend WithEvents LabValueTotHotel As Label
    Friend WithEvents LabTotCar As Label
    Friend WithEvents LabValueTotCar As Label
    Friend WithEvents LabTotOthers As Label
    Friend WithEvents LabValueTotOthers As Label
    Friend WithEvents LabReceipts As Label
    Friend WithEvents LabValueReceipts As Label
    Friend WithEvents LabTotPayments As Label
    Friend WithEvents LabValueTotPayments As Label
    Friend WithEvents LabSummary As Label
    Friend WithEvents LabTotExpenses As Label
    Friend WithEvents LabValueTotExpenses As Label
    Friend WithEvents LabTotCost As Label
    Friend WithEvents LabValueTotCost As Label
    Friend WithEvents LabPayout As Label
    Friend WithEvents LabValuePayout As Label
    Friend WithEvents CmsExpenses As ContextMenuStrip
    Friend WithEvents TsmiNew As ToolStripMenuItem
    Friend WithEvents TsmiEdit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TsmiDelete As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TsmiFilterToday As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TsmiPreview As ToolStripMenuItem
    Friend WithEvents TsmiPrint As ToolStripMenuItem
    Friend WithEvents WtbNew As Wt3_Button.WorktimeButton
    Friend WithEvents WtbEdit As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDelete As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPreview As Wt3_Button.WorktimeButton
    Friend WithEvents WtbPrint As Wt3_Button.WorktimeButton
End Class
