<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcHolidaysList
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
        Me.LabHolidaysListInfo = New System.Windows.Forms.Label()
        Me.DgvHolidaysList = New System.Windows.Forms.DataGridView()
        Me.WtbExcel = New Wt3_Button.WorktimeButton()
        CType(Me.DgvHolidaysList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabHolidaysListInfo
        '
        Me.LabHolidaysListInfo.AutoSize = True
        Me.LabHolidaysListInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabHolidaysListInfo.Location = New System.Drawing.Point(20, 20)
        Me.LabHolidaysListInfo.Margin = New System.Windows.Forms.Padding(20, 20, 3, 0)
        Me.LabHolidaysListInfo.Name = "LabHolidaysListInfo"
        Me.LabHolidaysListInfo.Size = New System.Drawing.Size(149, 20)
        Me.LabHolidaysListInfo.TabIndex = 0
        Me.LabHolidaysListInfo.Text = "LabHolidaysListInfo"
        '
        'DgvHolidaysList
        '
        Me.DgvHolidaysList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DgvHolidaysList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvHolidaysList.Location = New System.Drawing.Point(225, 80)
        Me.DgvHolidaysList.Margin = New System.Windows.Forms.Padding(150, 80, 10, 10)
        Me.DgvHolidaysList.Name = "DgvHolidaysList"
        Me.DgvHolidaysList.Size = New System.Drawing.Size(550, 510)
        Me.DgvHolidaysList.TabIndex = 1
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
        Me.WtbExcel.Location = New System.Drawing.Point(850, 3)
        Me.WtbExcel.Margin = New System.Windows.Forms.Padding(13, 3, 10, 0)
        Me.WtbExcel.Name = "WtbExcel"
        Me.WtbExcel.Size = New System.Drawing.Size(140, 38)
        Me.WtbExcel.TabIndex = 4
        Me.WtbExcel.Text = "WtbExcel"
        Me.WtbExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WtbExcel.ToolTipText = Nothing
        Me.WtbExcel.UseVisualStyleBackColor = False
        '
        'UcHolidaysList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.WtbExcel)
        Me.Controls.Add(Me.DgvHolidaysList)
        Me.Controls.Add(Me.LabHolidaysListInfo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcHolidaysList"
        Me.Size = New System.Drawing.Size(1000, 600)
        CType(Me.DgvHolidaysList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabHolidaysListInfo As Label
    Friend WithEvents DgvHolidaysList As DataGridView
    Friend WithEvents WtbExcel As Wt3_Button.WorktimeButton
End Class
