<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExchangeRates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExchangeRates))
        Me.CmbChargesRates = New System.Windows.Forms.ComboBox()
        Me.LabCurrency = New System.Windows.Forms.Label()
        Me.LabCurrencyValue = New System.Windows.Forms.Label()
        Me.LabCourseDate = New System.Windows.Forms.Label()
        Me.LabCourseDateValue = New System.Windows.Forms.Label()
        Me.BgwExchangeRates = New System.ComponentModel.BackgroundWorker()
        Me.LabRate = New System.Windows.Forms.Label()
        Me.LabRateValue = New System.Windows.Forms.Label()
        Me.LabAmount = New System.Windows.Forms.Label()
        Me.NudAmount = New System.Windows.Forms.NumericUpDown()
        Me.LabGleich = New System.Windows.Forms.Label()
        Me.LabAmountValue = New System.Windows.Forms.Label()
        Me.PicExchangeRates = New System.Windows.Forms.PictureBox()
        Me.WtbCopy = New Wt3_Button.WorktimeButton()
        Me.WtbClose = New Wt3_Button.WorktimeButton()
        CType(Me.NudAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicExchangeRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbChargesRates
        '
        Me.CmbChargesRates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbChargesRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChargesRates.FormattingEnabled = True
        Me.CmbChargesRates.Location = New System.Drawing.Point(12, 14)
        Me.CmbChargesRates.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbChargesRates.Name = "CmbChargesRates"
        Me.CmbChargesRates.Size = New System.Drawing.Size(310, 28)
        Me.CmbChargesRates.TabIndex = 1
        '
        'LabCurrency
        '
        Me.LabCurrency.AutoSize = True
        Me.LabCurrency.Location = New System.Drawing.Point(12, 62)
        Me.LabCurrency.Margin = New System.Windows.Forms.Padding(3, 15, 3, 5)
        Me.LabCurrency.Name = "LabCurrency"
        Me.LabCurrency.Size = New System.Drawing.Size(99, 20)
        Me.LabCurrency.TabIndex = 2
        Me.LabCurrency.Text = "LabCurrency"
        '
        'LabCurrencyValue
        '
        Me.LabCurrencyValue.AutoSize = True
        Me.LabCurrencyValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabCurrencyValue.Location = New System.Drawing.Point(120, 62)
        Me.LabCurrencyValue.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LabCurrencyValue.Name = "LabCurrencyValue"
        Me.LabCurrencyValue.Size = New System.Drawing.Size(140, 20)
        Me.LabCurrencyValue.TabIndex = 3
        Me.LabCurrencyValue.Text = "LabCurrencyValue"
        '
        'LabCourseDate
        '
        Me.LabCourseDate.AutoSize = True
        Me.LabCourseDate.Location = New System.Drawing.Point(12, 92)
        Me.LabCourseDate.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LabCourseDate.Name = "LabCourseDate"
        Me.LabCourseDate.Size = New System.Drawing.Size(122, 20)
        Me.LabCourseDate.TabIndex = 4
        Me.LabCourseDate.Text = "LabCourseDate"
        '
        'LabCourseDateValue
        '
        Me.LabCourseDateValue.AutoSize = True
        Me.LabCourseDateValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabCourseDateValue.Location = New System.Drawing.Point(120, 92)
        Me.LabCourseDateValue.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LabCourseDateValue.Name = "LabCourseDateValue"
        Me.LabCourseDateValue.Size = New System.Drawing.Size(163, 20)
        Me.LabCourseDateValue.TabIndex = 5
        Me.LabCourseDateValue.Text = "LabCourseDateValue"
        '
        'BgwExchangeRates
        '
        '
        'LabRate
        '
        Me.LabRate.AutoSize = True
        Me.LabRate.Location = New System.Drawing.Point(12, 122)
        Me.LabRate.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LabRate.Name = "LabRate"
        Me.LabRate.Size = New System.Drawing.Size(71, 20)
        Me.LabRate.TabIndex = 6
        Me.LabRate.Text = "LabRate"
        '
        'LabRateValue
        '
        Me.LabRateValue.AutoSize = True
        Me.LabRateValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabRateValue.Location = New System.Drawing.Point(120, 122)
        Me.LabRateValue.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LabRateValue.Name = "LabRateValue"
        Me.LabRateValue.Size = New System.Drawing.Size(112, 20)
        Me.LabRateValue.TabIndex = 7
        Me.LabRateValue.Text = "LabRateValue"
        '
        'LabAmount
        '
        Me.LabAmount.AutoSize = True
        Me.LabAmount.Location = New System.Drawing.Point(12, 162)
        Me.LabAmount.Margin = New System.Windows.Forms.Padding(3, 15, 3, 5)
        Me.LabAmount.Name = "LabAmount"
        Me.LabAmount.Size = New System.Drawing.Size(92, 20)
        Me.LabAmount.TabIndex = 8
        Me.LabAmount.Text = "LabAmount"
        '
        'NudAmount
        '
        Me.NudAmount.DecimalPlaces = 2
        Me.NudAmount.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudAmount.Location = New System.Drawing.Point(120, 160)
        Me.NudAmount.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NudAmount.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudAmount.Name = "NudAmount"
        Me.NudAmount.Size = New System.Drawing.Size(100, 26)
        Me.NudAmount.TabIndex = 9
        Me.NudAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NudAmount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LabGleich
        '
        Me.LabGleich.AutoSize = True
        Me.LabGleich.Location = New System.Drawing.Point(226, 162)
        Me.LabGleich.Name = "LabGleich"
        Me.LabGleich.Size = New System.Drawing.Size(18, 20)
        Me.LabGleich.TabIndex = 10
        Me.LabGleich.Text = "="
        '
        'LabAmountValue
        '
        Me.LabAmountValue.AutoSize = True
        Me.LabAmountValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabAmountValue.Location = New System.Drawing.Point(250, 160)
        Me.LabAmountValue.MinimumSize = New System.Drawing.Size(0, 26)
        Me.LabAmountValue.Name = "LabAmountValue"
        Me.LabAmountValue.Size = New System.Drawing.Size(51, 26)
        Me.LabAmountValue.TabIndex = 11
        Me.LabAmountValue.Text = "00,00"
        Me.LabAmountValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PicExchangeRates
        '
        Me.PicExchangeRates.Image = My.Resources.Resources.expenses128
        Me.PicExchangeRates.Location = New System.Drawing.Point(222, 53)
        Me.PicExchangeRates.Name = "PicExchangeRates"
        Me.PicExchangeRates.Size = New System.Drawing.Size(100, 100)
        Me.PicExchangeRates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicExchangeRates.TabIndex = 13
        Me.PicExchangeRates.TabStop = False
        '
        'WtbCopy
        '
        Me.WtbCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbCopy.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbCopy.BorderColor = System.Drawing.Color.Silver
        Me.WtbCopy.BorderSize = 2
        Me.WtbCopy.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbCopy.FlatAppearance.BorderSize = 2
        Me.WtbCopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbCopy.Location = New System.Drawing.Point(116, 196)
        Me.WtbCopy.Name = "WtbCopy"
        Me.WtbCopy.Size = New System.Drawing.Size(100, 28)
        Me.WtbCopy.TabIndex = 12
        Me.WtbCopy.Text = "WtbCopy"
        Me.WtbCopy.ToolTipText = Nothing
        Me.WtbCopy.UseVisualStyleBackColor = False
        '
        'WtbClose
        '
        Me.WtbClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbClose.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbClose.BorderColor = System.Drawing.Color.Silver
        Me.WtbClose.BorderSize = 2
        Me.WtbClose.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbClose.FlatAppearance.BorderSize = 2
        Me.WtbClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbClose.Location = New System.Drawing.Point(222, 196)
        Me.WtbClose.Name = "WtbClose"
        Me.WtbClose.Size = New System.Drawing.Size(100, 28)
        Me.WtbClose.TabIndex = 0
        Me.WtbClose.Text = "WtbClose"
        Me.WtbClose.ToolTipText = Nothing
        Me.WtbClose.UseVisualStyleBackColor = False
        '
        'FrmExchangeRates
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(334, 236)
        Me.Controls.Add(Me.WtbClose)
        Me.Controls.Add(Me.WtbCopy)
        Me.Controls.Add(Me.LabAmountValue)
        Me.Controls.Add(Me.LabGleich)
        Me.Controls.Add(Me.NudAmount)
        Me.Controls.Add(Me.LabAmount)
        Me.Controls.Add(Me.LabRateValue)
        Me.Controls.Add(Me.LabRate)
        Me.Controls.Add(Me.LabCourseDateValue)
        Me.Controls.Add(Me.LabCourseDate)
        Me.Controls.Add(Me.LabCurrencyValue)
        Me.Controls.Add(Me.LabCurrency)
        Me.Controls.Add(Me.CmbChargesRates)
        Me.Controls.Add(Me.PicExchangeRates)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExchangeRates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmExchangeRates"
        Me.TopMost = True
        CType(Me.NudAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicExchangeRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CmbChargesRates As ComboBox
    Friend WithEvents LabCurrency As Label
    Friend WithEvents LabCurrencyValue As Label
    Friend WithEvents LabCourseDate As Label
    Friend WithEvents LabCourseDateValue As Label
    Friend WithEvents BgwExchangeRates As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabRate As Label
    Friend WithEvents LabRateValue As Label
    Friend WithEvents LabAmount As Label
    Friend WithEvents NudAmount As NumericUpDown
    Friend WithEvents LabGleich As Label
    Friend WithEvents LabAmountValue As Label
    Friend WithEvents PicExchangeRates As PictureBox
    Friend WithEvents WtbCopy As Wt3_Button.WorktimeButton
    Friend WithEvents WtbClose As Wt3_Button.WorktimeButton
End Class
