<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcExpenseRates
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.DgvExpenseRates = New System.Windows.Forms.DataGridView()
        Me.LabExpenseRatesInfo = New System.Windows.Forms.Label()
        Me.LabExpenseRatesInfo2 = New System.Windows.Forms.Label()
        Me.LabExpenseRatesInfo3 = New System.Windows.Forms.Label()
        Me.WtbPickUpOnline = New Wt3_Button.WorktimeButton()
        CType(Me.DgvExpenseRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvExpenseRates
        '
        Me.DgvExpenseRates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DgvExpenseRates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvExpenseRates.Location = New System.Drawing.Point(50, 100)
        Me.DgvExpenseRates.Margin = New System.Windows.Forms.Padding(50, 100, 3, 10)
        Me.DgvExpenseRates.Name = "DgvExpenseRates"
        Me.DgvExpenseRates.Size = New System.Drawing.Size(900, 490)
        Me.DgvExpenseRates.TabIndex = 0
        '
        'LabExpenseRatesInfo
        '
        Me.LabExpenseRatesInfo.AutoSize = True
        Me.LabExpenseRatesInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabExpenseRatesInfo.Location = New System.Drawing.Point(20, 20)
        Me.LabExpenseRatesInfo.Margin = New System.Windows.Forms.Padding(20, 20, 3, 3)
        Me.LabExpenseRatesInfo.Name = "LabExpenseRatesInfo"
        Me.LabExpenseRatesInfo.Size = New System.Drawing.Size(169, 20)
        Me.LabExpenseRatesInfo.TabIndex = 1
        Me.LabExpenseRatesInfo.Text = "LabExpenseRatesInfo"
        '
        'LabExpenseRatesInfo2
        '
        Me.LabExpenseRatesInfo2.AutoSize = True
        Me.LabExpenseRatesInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpenseRatesInfo2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabExpenseRatesInfo2.Location = New System.Drawing.Point(21, 72)
        Me.LabExpenseRatesInfo2.Margin = New System.Windows.Forms.Padding(20, 3, 3, 5)
        Me.LabExpenseRatesInfo2.Name = "LabExpenseRatesInfo2"
        Me.LabExpenseRatesInfo2.Size = New System.Drawing.Size(135, 15)
        Me.LabExpenseRatesInfo2.TabIndex = 3
        Me.LabExpenseRatesInfo2.Text = "LabExpenseRatesInfo2"
        '
        'LabExpenseRatesInfo3
        '
        Me.LabExpenseRatesInfo3.AutoSize = True
        Me.LabExpenseRatesInfo3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabExpenseRatesInfo3.Location = New System.Drawing.Point(20, 46)
        Me.LabExpenseRatesInfo3.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.LabExpenseRatesInfo3.Name = "LabExpenseRatesInfo3"
        Me.LabExpenseRatesInfo3.Size = New System.Drawing.Size(178, 20)
        Me.LabExpenseRatesInfo3.TabIndex = 2
        Me.LabExpenseRatesInfo3.Text = "LabExpenseRatesInfo3"
        '
        'WtbPickUpOnline
        '
        Me.WtbPickUpOnline.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.WtbPickUpOnline.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbPickUpOnline.BorderColor = System.Drawing.Color.Silver
        Me.WtbPickUpOnline.BorderSize = 2
        Me.WtbPickUpOnline.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbPickUpOnline.FlatAppearance.BorderSize = 2
        Me.WtbPickUpOnline.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbPickUpOnline.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbPickUpOnline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbPickUpOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbPickUpOnline.Location = New System.Drawing.Point(825, 66)
        Me.WtbPickUpOnline.Margin = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.WtbPickUpOnline.Name = "WtbPickUpOnline"
        Me.WtbPickUpOnline.Size = New System.Drawing.Size(125, 28)
        Me.WtbPickUpOnline.TabIndex = 4
        Me.WtbPickUpOnline.Text = "WtbPickUpOnline"
        Me.WtbPickUpOnline.ToolTipText = Nothing
        Me.WtbPickUpOnline.UseVisualStyleBackColor = False
        '
        'UcExpenseRates
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.WtbPickUpOnline)
        Me.Controls.Add(Me.LabExpenseRatesInfo2)
        Me.Controls.Add(Me.LabExpenseRatesInfo3)
        Me.Controls.Add(Me.LabExpenseRatesInfo)
        Me.Controls.Add(Me.DgvExpenseRates)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcExpenseRates"
        Me.Size = New System.Drawing.Size(1000, 600)
        CType(Me.DgvExpenseRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvExpenseRates As System.Windows.Forms.DataGridView
    Friend WithEvents LabExpenseRatesInfo As System.Windows.Forms.Label
    Friend WithEvents LabExpenseRatesInfo2 As System.Windows.Forms.Label
    Friend WithEvents LabExpenseRatesInfo3 As System.Windows.Forms.Label
    Friend WithEvents WtbPickUpOnline As Wt3_Button.WorktimeButton
    Friend WithEvents BsExpenseRates As System.Windows.Forms.BindingSource

End Class
