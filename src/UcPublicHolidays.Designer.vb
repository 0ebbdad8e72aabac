<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcPublicHolidays
    Inherits System.Windows.Forms.UserControl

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
        Me.TlpPublicHolidays = New System.Windows.Forms.TableLayoutPanel()
        Me.GbPublicHolidays = New System.Windows.Forms.GroupBox()
        Me.WtbPickUpOnline = New Wt3_Button.WorktimeButton()
        Me.LabStateValue = New System.Windows.Forms.Label()
        Me.LabPublicHolidayInfo = New System.Windows.Forms.Label()
        Me.LabState = New System.Windows.Forms.Label()
        Me.DgvPublicHolidays = New System.Windows.Forms.DataGridView()
        Me.GbBridgeDays = New System.Windows.Forms.GroupBox()
        Me.PanBridgeDays = New System.Windows.Forms.Panel()
        Me.GbOwnHolidays = New System.Windows.Forms.GroupBox()
        Me.LabOwnHolidays = New System.Windows.Forms.Label()
        Me.DgvOwnHolidays = New Worktime_3.OwnHolidaysGrid()
        Me.TlpPublicHolidays.SuspendLayout()
        Me.GbPublicHolidays.SuspendLayout()
        CType(Me.DgvPublicHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbBridgeDays.SuspendLayout()
        Me.GbOwnHolidays.SuspendLayout()
        CType(Me.DgvOwnHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpPublicHolidays
        '
        Me.TlpPublicHolidays.ColumnCount = 2
        Me.TlpPublicHolidays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpPublicHolidays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpPublicHolidays.Controls.Add(Me.GbPublicHolidays, 0, 0)
        Me.TlpPublicHolidays.Controls.Add(Me.GbBridgeDays, 0, 1)
        Me.TlpPublicHolidays.Controls.Add(Me.GbOwnHolidays, 1, 0)
        Me.TlpPublicHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpPublicHolidays.Location = New System.Drawing.Point(0, 0)
        Me.TlpPublicHolidays.Name = "TlpPublicHolidays"
        Me.TlpPublicHolidays.RowCount = 2
        Me.TlpPublicHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TlpPublicHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TlpPublicHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpPublicHolidays.Size = New System.Drawing.Size(800, 600)
        Me.TlpPublicHolidays.TabIndex = 0
        '
        'GbPublicHolidays
        '
        Me.GbPublicHolidays.Controls.Add(Me.WtbPickUpOnline)
        Me.GbPublicHolidays.Controls.Add(Me.LabStateValue)
        Me.GbPublicHolidays.Controls.Add(Me.LabPublicHolidayInfo)
        Me.GbPublicHolidays.Controls.Add(Me.LabState)
        Me.GbPublicHolidays.Controls.Add(Me.DgvPublicHolidays)
        Me.GbPublicHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbPublicHolidays.Location = New System.Drawing.Point(20, 20)
        Me.GbPublicHolidays.Margin = New System.Windows.Forms.Padding(20, 20, 10, 10)
        Me.GbPublicHolidays.Name = "GbPublicHolidays"
        Me.GbPublicHolidays.Padding = New System.Windows.Forms.Padding(0)
        Me.GbPublicHolidays.Size = New System.Drawing.Size(370, 390)
        Me.GbPublicHolidays.TabIndex = 0
        Me.GbPublicHolidays.TabStop = False
        Me.GbPublicHolidays.Text = "GbPublicHolidays"
        '
        'WtbPickUpOnline
        '
        Me.WtbPickUpOnline.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPickUpOnline.BorderColor = System.Drawing.Color.Silver
        Me.WtbPickUpOnline.BorderSize = 2
        Me.WtbPickUpOnline.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPickUpOnline.FlatAppearance.BorderSize = 2
        Me.WtbPickUpOnline.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPickUpOnline.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPickUpOnline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPickUpOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbPickUpOnline.Location = New System.Drawing.Point(20, 93)
        Me.WtbPickUpOnline.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.WtbPickUpOnline.Name = "WtbPickUpOnline"
        Me.WtbPickUpOnline.Size = New System.Drawing.Size(125, 28)
        Me.WtbPickUpOnline.TabIndex = 3
        Me.WtbPickUpOnline.Text = "WtbPickUpOnline"
        Me.WtbPickUpOnline.ToolTipText = Nothing
        Me.WtbPickUpOnline.UseVisualStyleBackColor = False
        '
        'LabStateValue
        '
        Me.LabStateValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabStateValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabStateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabStateValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabStateValue.Location = New System.Drawing.Point(153, 36)
        Me.LabStateValue.Name = "LabStateValue"
        Me.LabStateValue.Size = New System.Drawing.Size(200, 26)
        Me.LabStateValue.TabIndex = 1
        Me.LabStateValue.Text = "LabStateValue"
        Me.LabStateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabPublicHolidayInfo
        '
        Me.LabPublicHolidayInfo.AutoSize = True
        Me.LabPublicHolidayInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabPublicHolidayInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabPublicHolidayInfo.Location = New System.Drawing.Point(20, 68)
        Me.LabPublicHolidayInfo.Margin = New System.Windows.Forms.Padding(20, 5, 3, 5)
        Me.LabPublicHolidayInfo.Name = "LabPublicHolidayInfo"
        Me.LabPublicHolidayInfo.Size = New System.Drawing.Size(123, 15)
        Me.LabPublicHolidayInfo.TabIndex = 2
        Me.LabPublicHolidayInfo.Text = "LabPublicHolidayInfo"
        '
        'LabState
        '
        Me.LabState.AutoSize = True
        Me.LabState.Location = New System.Drawing.Point(20, 39)
        Me.LabState.Margin = New System.Windows.Forms.Padding(20, 20, 5, 5)
        Me.LabState.Name = "LabState"
        Me.LabState.Size = New System.Drawing.Size(75, 20)
        Me.LabState.TabIndex = 0
        Me.LabState.Text = "LabState"
        '
        'DgvPublicHolidays
        '
        Me.DgvPublicHolidays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPublicHolidays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPublicHolidays.Location = New System.Drawing.Point(20, 134)
        Me.DgvPublicHolidays.Margin = New System.Windows.Forms.Padding(20, 10, 20, 20)
        Me.DgvPublicHolidays.Name = "DgvPublicHolidays"
        Me.DgvPublicHolidays.Size = New System.Drawing.Size(330, 236)
        Me.DgvPublicHolidays.TabIndex = 4
        '
        'GbBridgeDays
        '
        Me.GbBridgeDays.Controls.Add(Me.PanBridgeDays)
        Me.GbBridgeDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbBridgeDays.Location = New System.Drawing.Point(20, 430)
        Me.GbBridgeDays.Margin = New System.Windows.Forms.Padding(20, 10, 10, 10)
        Me.GbBridgeDays.Name = "GbBridgeDays"
        Me.GbBridgeDays.Padding = New System.Windows.Forms.Padding(20, 10, 20, 10)
        Me.GbBridgeDays.Size = New System.Drawing.Size(370, 160)
        Me.GbBridgeDays.TabIndex = 2
        Me.GbBridgeDays.TabStop = False
        Me.GbBridgeDays.Text = "GbBridgeDays"
        '
        'PanBridgeDays
        '
        Me.PanBridgeDays.AutoScroll = True
        Me.PanBridgeDays.BackColor = System.Drawing.Color.White
        Me.PanBridgeDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBridgeDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanBridgeDays.Location = New System.Drawing.Point(20, 29)
        Me.PanBridgeDays.Margin = New System.Windows.Forms.Padding(20)
        Me.PanBridgeDays.Name = "PanBridgeDays"
        Me.PanBridgeDays.Size = New System.Drawing.Size(330, 121)
        Me.PanBridgeDays.TabIndex = 0
        '
        'GbOwnHolidays
        '
        Me.GbOwnHolidays.Controls.Add(Me.LabOwnHolidays)
        Me.GbOwnHolidays.Controls.Add(Me.DgvOwnHolidays)
        Me.GbOwnHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbOwnHolidays.Location = New System.Drawing.Point(410, 20)
        Me.GbOwnHolidays.Margin = New System.Windows.Forms.Padding(10, 20, 20, 10)
        Me.GbOwnHolidays.Name = "GbOwnHolidays"
        Me.GbOwnHolidays.Size = New System.Drawing.Size(370, 390)
        Me.GbOwnHolidays.TabIndex = 1
        Me.GbOwnHolidays.TabStop = False
        Me.GbOwnHolidays.Text = "GbOwnHolidays"
        '
        'LabOwnHolidays
        '
        Me.LabOwnHolidays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabOwnHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOwnHolidays.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabOwnHolidays.Location = New System.Drawing.Point(23, 42)
        Me.LabOwnHolidays.Margin = New System.Windows.Forms.Padding(20, 20, 20, 5)
        Me.LabOwnHolidays.Name = "LabOwnHolidays"
        Me.LabOwnHolidays.Size = New System.Drawing.Size(324, 41)
        Me.LabOwnHolidays.TabIndex = 0
        Me.LabOwnHolidays.Text = "LabOwnHolidays"
        '
        'DgvOwnHolidays
        '
        Me.DgvOwnHolidays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvOwnHolidays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOwnHolidays.Location = New System.Drawing.Point(23, 134)
        Me.DgvOwnHolidays.Margin = New System.Windows.Forms.Padding(20, 5, 20, 20)
        Me.DgvOwnHolidays.Name = "DgvOwnHolidays"
        Me.DgvOwnHolidays.Size = New System.Drawing.Size(324, 236)
        Me.DgvOwnHolidays.TabIndex = 1
        '
        'UcPublicHolidays
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpPublicHolidays)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcPublicHolidays"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.TlpPublicHolidays.ResumeLayout(False)
        Me.GbPublicHolidays.ResumeLayout(False)
        Me.GbPublicHolidays.PerformLayout()
        CType(Me.DgvPublicHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbBridgeDays.ResumeLayout(False)
        Me.GbOwnHolidays.ResumeLayout(False)
        CType(Me.DgvOwnHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpPublicHolidays As TableLayoutPanel
    Friend WithEvents DgvPublicHolidays As DataGridView
    Friend WithEvents GbPublicHolidays As GroupBox
    Friend WithEvents LabState As Label
    Friend WithEvents LabPublicHolidayInfo As Label
    Friend WithEvents GbBridgeDays As GroupBox
    Friend WithEvents PanBridgeDays As Panel
    Friend WithEvents GbOwnHolidays As GroupBox
    Friend WithEvents DgvOwnHolidays As OwnHolidaysGrid
    Friend WithEvents LabOwnHolidays As Label
    Friend WithEvents LabStateValue As Label
    Friend WithEvents WtbPickUpOnline As Wt3_Button.WorktimeButton
End Class
