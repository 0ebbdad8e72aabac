<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEditExpenses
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
        Me.components = New System.ComponentModel.Container()
        Me.LabInfo = New System.Windows.Forms.Label()
        Me.LabExtraInfo = New System.Windows.Forms.Label()
        Me.TcEditExpenses = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtPurpose = New System.Windows.Forms.TextBox()
        Me.LabPurpose = New System.Windows.Forms.Label()
        Me.ClEnd = New Worktime_3.ClTimebox()
        Me.LabEnd = New System.Windows.Forms.Label()
        Me.ClFrom = New Worktime_3.ClTimebox()
        Me.LabFrom = New System.Windows.Forms.Label()
        Me.DtpDate = New System.Windows.Forms.DateTimePicker()
        Me.LabDate = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LabTravelTimeValue = New System.Windows.Forms.Label()
        Me.LabTravelTime = New System.Windows.Forms.Label()
        Me.LabReductionValue = New System.Windows.Forms.Label()
        Me.ChbReduction = New System.Windows.Forms.CheckBox()
        Me.LabBreakfastValue = New System.Windows.Forms.Label()
        Me.ChbBreakfast = New System.Windows.Forms.CheckBox()
        Me.LabBigFlatRateValue3 = New System.Windows.Forms.Label()
        Me.LabSmallFlatRateValue3 = New System.Windows.Forms.Label()
        Me.LabBigFlatRateValue2 = New System.Windows.Forms.Label()
        Me.LabBigFlatRateValue1 = New System.Windows.Forms.Label()
        Me.LabBigFlatRate = New System.Windows.Forms.Label()
        Me.LabSmallFlatRateValue2 = New System.Windows.Forms.Label()
        Me.LabSmallFlatRateValue1 = New System.Windows.Forms.Label()
        Me.LabSmallFlatRate = New System.Windows.Forms.Label()
        Me.CmbCountry = New System.Windows.Forms.ComboBox()
        Me.LabCountry = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.LlExchangeRates = New System.Windows.Forms.LinkLabel()
        Me.LlCalculator = New System.Windows.Forms.LinkLabel()
        Me.DgvDocuments = New System.Windows.Forms.DataGridView()
        Me.WtbDelete = New Wt3_Button.WorktimeButton()
        Me.WtbNew = New Wt3_Button.WorktimeButton()
        Me.EpEditExpenses = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.WtbNextTap = New Wt3_Button.WorktimeButton()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        Me.WtbSaveClose = New Wt3_Button.WorktimeButton()
        Me.WtbSaveNew = New Wt3_Button.WorktimeButton()
        Me.TcEditExpenses.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DgvDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EpEditExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabInfo
        '
        Me.LabInfo.AutoSize = True
        Me.LabInfo.BackColor = System.Drawing.SystemColors.Control
        Me.LabInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabInfo.Location = New System.Drawing.Point(19, 14)
        Me.LabInfo.Margin = New System.Windows.Forms.Padding(10, 5, 5, 10)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Size = New System.Drawing.Size(48, 15)
        Me.LabInfo.TabIndex = 5
        Me.LabInfo.Text = "LabInfo"
        '
        'LabExtraInfo
        '
        Me.LabExtraInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabExtraInfo.Location = New System.Drawing.Point(19, 54)
        Me.LabExtraInfo.Margin = New System.Windows.Forms.Padding(10, 15, 10, 3)
        Me.LabExtraInfo.Name = "LabExtraInfo"
        Me.LabExtraInfo.Size = New System.Drawing.Size(496, 30)
        Me.LabExtraInfo.TabIndex = 6
        Me.LabExtraInfo.Text = "LabExtraInfo"
        Me.LabExtraInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TcEditExpenses
        '
        Me.TcEditExpenses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TcEditExpenses.Controls.Add(Me.TabPage1)
        Me.TcEditExpenses.Controls.Add(Me.TabPage2)
        Me.TcEditExpenses.Controls.Add(Me.TabPage3)
        Me.TcEditExpenses.Location = New System.Drawing.Point(19, 97)
        Me.TcEditExpenses.Margin = New System.Windows.Forms.Padding(10)
        Me.TcEditExpenses.Name = "TcEditExpenses"
        Me.TcEditExpenses.SelectedIndex = 0
        Me.TcEditExpenses.Size = New System.Drawing.Size(496, 259)
        Me.TcEditExpenses.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TxtPurpose)
        Me.TabPage1.Controls.Add(Me.LabPurpose)
        Me.TabPage1.Controls.Add(Me.ClEnd)
        Me.TabPage1.Controls.Add(Me.LabEnd)
        Me.TabPage1.Controls.Add(Me.ClFrom)
        Me.TabPage1.Controls.Add(Me.LabFrom)
        Me.TabPage1.Controls.Add(Me.DtpDate)
        Me.TabPage1.Controls.Add(Me.LabDate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(488, 226)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TxtPurpose
        '
        Me.TxtPurpose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPurpose.Location = New System.Drawing.Point(24, 178)
        Me.TxtPurpose.Margin = New System.Windows.Forms.Padding(24, 3, 25, 3)
        Me.TxtPurpose.MaxLength = 100
        Me.TxtPurpose.Name = "TxtPurpose"
        Me.TxtPurpose.Size = New System.Drawing.Size(439, 26)
        Me.TxtPurpose.TabIndex = 7
        '
        'LabPurpose
        '
        Me.LabPurpose.AutoSize = True
        Me.LabPurpose.Location = New System.Drawing.Point(20, 150)
        Me.LabPurpose.Margin = New System.Windows.Forms.Padding(5)
        Me.LabPurpose.Name = "LabPurpose"
        Me.LabPurpose.Size = New System.Drawing.Size(95, 20)
        Me.LabPurpose.TabIndex = 6
        Me.LabPurpose.Text = "LabPurpose"
        '
        'ClEnd
        '
        Me.ClEnd.Location = New System.Drawing.Point(350, 87)
        Me.ClEnd.Name = "ClEnd"
        Me.ClEnd.Size = New System.Drawing.Size(65, 26)
        Me.ClEnd.TabIndex = 5
        Me.ClEnd.Text = "00:00"
        Me.ClEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClEnd.TextTime = "0000"
        '
        'LabEnd
        '
        Me.LabEnd.AutoSize = True
        Me.LabEnd.Location = New System.Drawing.Point(270, 90)
        Me.LabEnd.Margin = New System.Windows.Forms.Padding(5)
        Me.LabEnd.Name = "LabEnd"
        Me.LabEnd.Size = New System.Drawing.Size(65, 20)
        Me.LabEnd.TabIndex = 4
        Me.LabEnd.Text = "LabEnd"
        '
        'ClFrom
        '
        Me.ClFrom.Location = New System.Drawing.Point(100, 87)
        Me.ClFrom.Name = "ClFrom"
        Me.ClFrom.Size = New System.Drawing.Size(65, 26)
        Me.ClFrom.TabIndex = 3
        Me.ClFrom.Text = "00:00"
        Me.ClFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClFrom.TextTime = "0000"
        '
        'LabFrom
        '
        Me.LabFrom.AutoSize = True
        Me.LabFrom.Location = New System.Drawing.Point(20, 90)
        Me.LabFrom.Margin = New System.Windows.Forms.Padding(5)
        Me.LabFrom.Name = "LabFrom"
        Me.LabFrom.Size = New System.Drawing.Size(73, 20)
        Me.LabFrom.TabIndex = 2
        Me.LabFrom.Text = "LabFrom"
        '
        'DtpDate
        '
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDate.Location = New System.Drawing.Point(100, 17)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(125, 26)
        Me.DtpDate.TabIndex = 1
        '
        'LabDate
        '
        Me.LabDate.AutoSize = True
        Me.LabDate.Location = New System.Drawing.Point(20, 20)
        Me.LabDate.Margin = New System.Windows.Forms.Padding(20, 20, 5, 5)
        Me.LabDate.Name = "LabDate"
        Me.LabDate.Size = New System.Drawing.Size(71, 20)
        Me.LabDate.TabIndex = 0
        Me.LabDate.Text = "LabDate"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LabTravelTimeValue)
        Me.TabPage2.Controls.Add(Me.LabTravelTime)
        Me.TabPage2.Controls.Add(Me.LabReductionValue)
        Me.TabPage2.Controls.Add(Me.ChbReduction)
        Me.TabPage2.Controls.Add(Me.LabBreakfastValue)
        Me.TabPage2.Controls.Add(Me.ChbBreakfast)
        Me.TabPage2.Controls.Add(Me.LabBigFlatRateValue3)
        Me.TabPage2.Controls.Add(Me.LabSmallFlatRateValue3)
        Me.TabPage2.Controls.Add(Me.LabBigFlatRateValue2)
        Me.TabPage2.Controls.Add(Me.LabBigFlatRateValue1)
        Me.TabPage2.Controls.Add(Me.LabBigFlatRate)
        Me.TabPage2.Controls.Add(Me.LabSmallFlatRateValue2)
        Me.TabPage2.Controls.Add(Me.LabSmallFlatRateValue1)
        Me.TabPage2.Controls.Add(Me.LabSmallFlatRate)
        Me.TabPage2.Controls.Add(Me.CmbCountry)
        Me.TabPage2.Controls.Add(Me.LabCountry)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(488, 226)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LabTravelTimeValue
        '
        Me.LabTravelTimeValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabTravelTimeValue.Location = New System.Drawing.Point(170, 188)
        Me.LabTravelTimeValue.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabTravelTimeValue.Name = "LabTravelTimeValue"
        Me.LabTravelTimeValue.Size = New System.Drawing.Size(50, 22)
        Me.LabTravelTimeValue.TabIndex = 16
        Me.LabTravelTimeValue.Text = "LabTravelTimeValue"
        Me.LabTravelTimeValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabTravelTime
        '
        Me.LabTravelTime.AutoSize = True
        Me.LabTravelTime.Location = New System.Drawing.Point(20, 189)
        Me.LabTravelTime.Margin = New System.Windows.Forms.Padding(20, 10, 3, 5)
        Me.LabTravelTime.Name = "LabTravelTime"
        Me.LabTravelTime.Size = New System.Drawing.Size(112, 20)
        Me.LabTravelTime.TabIndex = 15
        Me.LabTravelTime.Text = "LabTravelTime"
        '
        'LabReductionValue
        '
        Me.LabReductionValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabReductionValue.ForeColor = System.Drawing.Color.Red
        Me.LabReductionValue.Location = New System.Drawing.Point(275, 149)
        Me.LabReductionValue.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabReductionValue.Name = "LabReductionValue"
        Me.LabReductionValue.Size = New System.Drawing.Size(85, 22)
        Me.LabReductionValue.TabIndex = 14
        Me.LabReductionValue.Text = "LabReductionValue"
        Me.LabReductionValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChbReduction
        '
        Me.ChbReduction.AutoSize = True
        Me.ChbReduction.ForeColor = System.Drawing.Color.Red
        Me.ChbReduction.Location = New System.Drawing.Point(24, 150)
        Me.ChbReduction.Margin = New System.Windows.Forms.Padding(20, 3, 3, 5)
        Me.ChbReduction.Name = "ChbReduction"
        Me.ChbReduction.Size = New System.Drawing.Size(130, 24)
        Me.ChbReduction.TabIndex = 13
        Me.ChbReduction.Text = "ChbReduction"
        Me.ChbReduction.UseVisualStyleBackColor = True
        '
        'LabBreakfastValue
        '
        Me.LabBreakfastValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabBreakfastValue.ForeColor = System.Drawing.Color.Red
        Me.LabBreakfastValue.Location = New System.Drawing.Point(275, 119)
        Me.LabBreakfastValue.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabBreakfastValue.Name = "LabBreakfastValue"
        Me.LabBreakfastValue.Size = New System.Drawing.Size(85, 22)
        Me.LabBreakfastValue.TabIndex = 12
        Me.LabBreakfastValue.Text = "LabBreakfastValue"
        Me.LabBreakfastValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChbBreakfast
        '
        Me.ChbBreakfast.AutoSize = True
        Me.ChbBreakfast.ForeColor = System.Drawing.Color.Red
        Me.ChbBreakfast.Location = New System.Drawing.Point(24, 120)
        Me.ChbBreakfast.Margin = New System.Windows.Forms.Padding(20, 5, 3, 3)
        Me.ChbBreakfast.Name = "ChbBreakfast"
        Me.ChbBreakfast.Size = New System.Drawing.Size(126, 24)
        Me.ChbBreakfast.TabIndex = 11
        Me.ChbBreakfast.Text = "ChbBreakfast"
        Me.ChbBreakfast.UseVisualStyleBackColor = True
        '
        'LabBigFlatRateValue3
        '
        Me.LabBigFlatRateValue3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabBigFlatRateValue3.Location = New System.Drawing.Point(378, 89)
        Me.LabBigFlatRateValue3.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabBigFlatRateValue3.Name = "LabBigFlatRateValue3"
        Me.LabBigFlatRateValue3.Size = New System.Drawing.Size(85, 22)
        Me.LabBigFlatRateValue3.TabIndex = 10
        Me.LabBigFlatRateValue3.Text = "LabBigFlatRateValue3"
        Me.LabBigFlatRateValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabSmallFlatRateValue3
        '
        Me.LabSmallFlatRateValue3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabSmallFlatRateValue3.Location = New System.Drawing.Point(378, 59)
        Me.LabSmallFlatRateValue3.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabSmallFlatRateValue3.Name = "LabSmallFlatRateValue3"
        Me.LabSmallFlatRateValue3.Size = New System.Drawing.Size(85, 22)
        Me.LabSmallFlatRateValue3.TabIndex = 9
        Me.LabSmallFlatRateValue3.Text = "LabSmallFlatRateValue3"
        Me.LabSmallFlatRateValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabBigFlatRateValue2
        '
        Me.LabBigFlatRateValue2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabBigFlatRateValue2.Location = New System.Drawing.Point(275, 89)
        Me.LabBigFlatRateValue2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabBigFlatRateValue2.Name = "LabBigFlatRateValue2"
        Me.LabBigFlatRateValue2.Size = New System.Drawing.Size(85, 22)
        Me.LabBigFlatRateValue2.TabIndex = 8
        Me.LabBigFlatRateValue2.Text = "LabBigFlatRateValue2"
        Me.LabBigFlatRateValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabBigFlatRateValue1
        '
        Me.LabBigFlatRateValue1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabBigFlatRateValue1.Location = New System.Drawing.Point(170, 89)
        Me.LabBigFlatRateValue1.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabBigFlatRateValue1.Name = "LabBigFlatRateValue1"
        Me.LabBigFlatRateValue1.Size = New System.Drawing.Size(85, 22)
        Me.LabBigFlatRateValue1.TabIndex = 7
        Me.LabBigFlatRateValue1.Text = "LabBigFlatRateValue1"
        Me.LabBigFlatRateValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabBigFlatRate
        '
        Me.LabBigFlatRate.AutoSize = True
        Me.LabBigFlatRate.Location = New System.Drawing.Point(20, 90)
        Me.LabBigFlatRate.Margin = New System.Windows.Forms.Padding(20, 5, 3, 5)
        Me.LabBigFlatRate.Name = "LabBigFlatRate"
        Me.LabBigFlatRate.Size = New System.Drawing.Size(121, 20)
        Me.LabBigFlatRate.TabIndex = 6
        Me.LabBigFlatRate.Text = "LabBigFlatRate"
        '
        'LabSmallFlatRateValue2
        '
        Me.LabSmallFlatRateValue2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabSmallFlatRateValue2.Location = New System.Drawing.Point(275, 59)
        Me.LabSmallFlatRateValue2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabSmallFlatRateValue2.Name = "LabSmallFlatRateValue2"
        Me.LabSmallFlatRateValue2.Size = New System.Drawing.Size(85, 22)
        Me.LabSmallFlatRateValue2.TabIndex = 5
        Me.LabSmallFlatRateValue2.Text = "LabSmallFlatRateValue2"
        Me.LabSmallFlatRateValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabSmallFlatRateValue1
        '
        Me.LabSmallFlatRateValue1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LabSmallFlatRateValue1.Location = New System.Drawing.Point(170, 59)
        Me.LabSmallFlatRateValue1.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.LabSmallFlatRateValue1.Name = "LabSmallFlatRateValue1"
        Me.LabSmallFlatRateValue1.Size = New System.Drawing.Size(85, 22)
        Me.LabSmallFlatRateValue1.TabIndex = 4
        Me.LabSmallFlatRateValue1.Text = "LabSmallFlatRateValue1"
        Me.LabSmallFlatRateValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabSmallFlatRate
        '
        Me.LabSmallFlatRate.AutoSize = True
        Me.LabSmallFlatRate.Location = New System.Drawing.Point(20, 60)
        Me.LabSmallFlatRate.Margin = New System.Windows.Forms.Padding(20, 10, 3, 5)
        Me.LabSmallFlatRate.Name = "LabSmallFlatRate"
        Me.LabSmallFlatRate.Size = New System.Drawing.Size(137, 20)
        Me.LabSmallFlatRate.TabIndex = 3
        Me.LabSmallFlatRate.Text = "LabSmallFlatRate"
        '
        'CmbCountry
        '
        Me.CmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCountry.FormattingEnabled = True
        Me.CmbCountry.Location = New System.Drawing.Point(170, 17)
        Me.CmbCountry.Margin = New System.Windows.Forms.Padding(3, 3, 25, 3)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Size = New System.Drawing.Size(293, 28)
        Me.CmbCountry.TabIndex = 2
        '
        'LabCountry
        '
        Me.LabCountry.AutoSize = True
        Me.LabCountry.Location = New System.Drawing.Point(20, 20)
        Me.LabCountry.Margin = New System.Windows.Forms.Padding(20, 20, 5, 10)
        Me.LabCountry.Name = "LabCountry"
        Me.LabCountry.Size = New System.Drawing.Size(91, 20)
        Me.LabCountry.TabIndex = 1
        Me.LabCountry.Text = "LabCountry"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LlExchangeRates)
        Me.TabPage3.Controls.Add(Me.LlCalculator)
        Me.TabPage3.Controls.Add(Me.DgvDocuments)
        Me.TabPage3.Controls.Add(Me.WtbDelete)
        Me.TabPage3.Controls.Add(Me.WtbNew)
        Me.TabPage3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(488, 226)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LlExchangeRates
        '
        Me.LlExchangeRates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LlExchangeRates.AutoSize = True
        Me.LlExchangeRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlExchangeRates.Location = New System.Drawing.Point(340, 6)
        Me.LlExchangeRates.Name = "LlExchangeRates"
        Me.LlExchangeRates.Size = New System.Drawing.Size(113, 16)
        Me.LlExchangeRates.TabIndex = 4
        Me.LlExchangeRates.TabStop = True
        Me.LlExchangeRates.Text = "LlExchangeRates"
        '
        'LlCalculator
        '
        Me.LlCalculator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LlCalculator.AutoSize = True
        Me.LlCalculator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlCalculator.Location = New System.Drawing.Point(230, 6)
        Me.LlCalculator.Name = "LlCalculator"
        Me.LlCalculator.Size = New System.Drawing.Size(77, 16)
        Me.LlCalculator.TabIndex = 3
        Me.LlCalculator.TabStop = True
        Me.LlCalculator.Text = "LlCalculator"
        '
        'DgvDocuments
        '
        Me.DgvDocuments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocuments.Location = New System.Drawing.Point(3, 32)
        Me.DgvDocuments.Name = "DgvDocuments"
        Me.DgvDocuments.Size = New System.Drawing.Size(482, 191)
        Me.DgvDocuments.TabIndex = 2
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
        Me.WtbDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbDelete.Location = New System.Drawing.Point(69, 3)
        Me.WtbDelete.Name = "WtbDelete"
        Me.WtbDelete.Size = New System.Drawing.Size(60, 23)
        Me.WtbDelete.TabIndex = 6
        Me.WtbDelete.Text = "WtbDelete"
        Me.WtbDelete.ToolTipText = Nothing
        Me.WtbDelete.UseVisualStyleBackColor = False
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
        Me.WtbNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbNew.Location = New System.Drawing.Point(3, 3)
        Me.WtbNew.Name = "WtbNew"
        Me.WtbNew.Size = New System.Drawing.Size(60, 23)
        Me.WtbNew.TabIndex = 5
        Me.WtbNew.Text = "WtbNew"
        Me.WtbNew.ToolTipText = Nothing
        Me.WtbNew.UseVisualStyleBackColor = False
        '
        'EpEditExpenses
        '
        Me.EpEditExpenses.ContainerControl = Me
        '
        'WtbNextTap
        '
        Me.WtbNextTap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbNextTap.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbNextTap.BorderColor = System.Drawing.Color.Silver
        Me.WtbNextTap.BorderSize = 2
        Me.WtbNextTap.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbNextTap.FlatAppearance.BorderSize = 2
        Me.WtbNextTap.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbNextTap.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbNextTap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbNextTap.Location = New System.Drawing.Point(390, 90)
        Me.WtbNextTap.Margin = New System.Windows.Forms.Padding(3, 3, 10, 3)
        Me.WtbNextTap.Name = "WtbNextTap"
        Me.WtbNextTap.Size = New System.Drawing.Size(125, 30)
        Me.WtbNextTap.TabIndex = 1
        Me.WtbNextTap.Text = "WtbNextTap"
        Me.WtbNextTap.ToolTipText = Nothing
        Me.WtbNextTap.UseVisualStyleBackColor = False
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
        Me.WtbCancel.Location = New System.Drawing.Point(360, 369)
        Me.WtbCancel.Margin = New System.Windows.Forms.Padding(3, 5, 10, 5)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(155, 28)
        Me.WtbCancel.TabIndex = 0
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'WtbSaveClose
        '
        Me.WtbSaveClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSaveClose.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSaveClose.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveClose.BorderSize = 2
        Me.WtbSaveClose.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveClose.FlatAppearance.BorderSize = 2
        Me.WtbSaveClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSaveClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSaveClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSaveClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbSaveClose.Location = New System.Drawing.Point(199, 369)
        Me.WtbSaveClose.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbSaveClose.Name = "WtbSaveClose"
        Me.WtbSaveClose.Size = New System.Drawing.Size(155, 28)
        Me.WtbSaveClose.TabIndex = 4
        Me.WtbSaveClose.Text = "WtbSaveClose"
        Me.WtbSaveClose.ToolTipText = Nothing
        Me.WtbSaveClose.UseVisualStyleBackColor = False
        '
        'WtbSaveNew
        '
        Me.WtbSaveNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbSaveNew.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbSaveNew.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveNew.BorderSize = 2
        Me.WtbSaveNew.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbSaveNew.FlatAppearance.BorderSize = 2
        Me.WtbSaveNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbSaveNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbSaveNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbSaveNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WtbSaveNew.Location = New System.Drawing.Point(38, 369)
        Me.WtbSaveNew.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.WtbSaveNew.Name = "WtbSaveNew"
        Me.WtbSaveNew.Size = New System.Drawing.Size(155, 28)
        Me.WtbSaveNew.TabIndex = 3
        Me.WtbSaveNew.Text = "WtbSaveNew"
        Me.WtbSaveNew.ToolTipText = Nothing
        Me.WtbSaveNew.UseVisualStyleBackColor = False
        '
        'FrmEditExpenses
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(534, 411)
        Me.Controls.Add(Me.WtbNextTap)
        Me.Controls.Add(Me.TcEditExpenses)
        Me.Controls.Add(Me.LabExtraInfo)
        Me.Controls.Add(Me.LabInfo)
        Me.Controls.Add(Me.WtbSaveNew)
        Me.Controls.Add(Me.WtbSaveClose)
        Me.Controls.Add(Me.WtbCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditExpenses"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmEditExpenses"
        Me.TcEditExpenses.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DgvDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EpEditExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabInfo As Label
    Friend WithEvents LabExtraInfo As Label
    Friend WithEvents TcEditExpenses As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents LabDate As Label
    Friend WithEvents DtpDate As DateTimePicker
    Friend WithEvents EpEditExpenses As ErrorProvider
    Friend WithEvents LabFrom As Label
    Friend WithEvents ClFrom As ClTimebox
    Friend WithEvents LabEnd As Label
    Friend WithEvents ClEnd As ClTimebox
    Friend WithEvents LabPurpose As Label
    Friend WithEvents TxtPurpose As TextBox
    Friend WithEvents LabCountry As Label
    Friend WithEvents CmbCountry As ComboBox
    Friend WithEvents LabSmallFlatRate As Label
    Friend WithEvents LabSmallFlatRateValue1 As Label
    Friend WithEvents LabSmallFlatRateValue2 As Label
    Friend WithEvents LabBigFlatRate As Label
    Friend WithEvents LabBigFlatRateValue1 As Label
    Friend WithEvents LabBigFlatRateValue2 As Label
    Friend WithEvents LabBigFlatRateValue3 As Label
    Friend WithEvents LabSmallFlatRateValue3 As Label
    Friend WithEvents ChbBreakfast As CheckBox
    Friend WithEvents LabBreakfastValue As Label
    Friend WithEvents ChbReduction As CheckBox
    Friend WithEvents LabReductionValue As Label
    Friend WithEvents LabTravelTime As Label
    Friend WithEvents LabTravelTimeValue As Label
    Friend WithEvents DgvDocuments As DataGridView
    Friend WithEvents LlCalculator As LinkLabel
    Friend WithEvents LlExchangeRates As LinkLabel
    Friend WithEvents WtbNextTap As Wt3_Button.WorktimeButton
    Friend WithEvents WtbNew As Wt3_Button.WorktimeButton
    Friend WithEvents WtbDelete As Wt3_Button.WorktimeButton
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSaveClose As Wt3_Button.WorktimeButton
    Friend WithEvents WtbSaveNew As Wt3_Button.WorktimeButton
    Friend WithEvents MyExchangeRates As FrmExchangeRates
End Class
