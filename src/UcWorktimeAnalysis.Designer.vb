<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcWorktimeAnalysis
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
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TlpWorktimeAnalysis = New System.Windows.Forms.TableLayoutPanel()
        Me.PanMenu = New System.Windows.Forms.Panel()
        Me.CmbYear = New System.Windows.Forms.ComboBox()
        Me.LabYear = New System.Windows.Forms.Label()
        Me.PanChats = New System.Windows.Forms.Panel()
        Me.ChtAnalysisYear = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChtAnalysisMonthly = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TtWorktimeAnalysis = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlpWorktimeAnalysis.SuspendLayout()
        Me.PanMenu.SuspendLayout()
        Me.PanChats.SuspendLayout()
        CType(Me.ChtAnalysisYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChtAnalysisMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpWorktimeAnalysis
        '
        Me.TlpWorktimeAnalysis.ColumnCount = 1
        Me.TlpWorktimeAnalysis.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpWorktimeAnalysis.Controls.Add(Me.PanMenu, 0, 0)
        Me.TlpWorktimeAnalysis.Controls.Add(Me.PanChats, 0, 1)
        Me.TlpWorktimeAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpWorktimeAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.TlpWorktimeAnalysis.Name = "TlpWorktimeAnalysis"
        Me.TlpWorktimeAnalysis.RowCount = 2
        Me.TlpWorktimeAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TlpWorktimeAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpWorktimeAnalysis.Size = New System.Drawing.Size(800, 600)
        Me.TlpWorktimeAnalysis.TabIndex = 0
        '
        'PanMenu
        '
        Me.PanMenu.Controls.Add(Me.CmbYear)
        Me.PanMenu.Controls.Add(Me.LabYear)
        Me.PanMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanMenu.Location = New System.Drawing.Point(3, 3)
        Me.PanMenu.Name = "PanMenu"
        Me.PanMenu.Size = New System.Drawing.Size(794, 44)
        Me.PanMenu.TabIndex = 0
        '
        'CmbYear
        '
        Me.CmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.Location = New System.Drawing.Point(80, 8)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(75, 28)
        Me.CmbYear.TabIndex = 1
        '
        'LabYear
        '
        Me.LabYear.AutoSize = True
        Me.LabYear.Location = New System.Drawing.Point(10, 11)
        Me.LabYear.Margin = New System.Windows.Forms.Padding(10, 11, 3, 0)
        Me.LabYear.Name = "LabYear"
        Me.LabYear.Size = New System.Drawing.Size(70, 20)
        Me.LabYear.TabIndex = 0
        Me.LabYear.Text = "LabYear"
        '
        'PanChats
        '
        Me.PanChats.Controls.Add(Me.ChtAnalysisYear)
        Me.PanChats.Controls.Add(Me.ChtAnalysisMonthly)
        Me.PanChats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanChats.Location = New System.Drawing.Point(3, 53)
        Me.PanChats.Name = "PanChats"
        Me.PanChats.Size = New System.Drawing.Size(794, 544)
        Me.PanChats.TabIndex = 1
        '
        'ChtAnalysisYear
        '
        Me.ChtAnalysisYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.ChtAnalysisYear.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.ChtAnalysisYear.Legends.Add(Legend3)
        Me.ChtAnalysisYear.Location = New System.Drawing.Point(600, 200)
        Me.ChtAnalysisYear.Name = "ChtAnalysisYear"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.ChtAnalysisYear.Series.Add(Series3)
        Me.ChtAnalysisYear.Size = New System.Drawing.Size(175, 175)
        Me.ChtAnalysisYear.TabIndex = 1
        Me.ChtAnalysisYear.Text = "Chart1"
        '
        'ChtAnalysisMonthly
        '
        ChartArea4.Name = "ChartArea1"
        Me.ChtAnalysisMonthly.ChartAreas.Add(ChartArea4)
        Me.ChtAnalysisMonthly.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Name = "Legend1"
        Me.ChtAnalysisMonthly.Legends.Add(Legend4)
        Me.ChtAnalysisMonthly.Location = New System.Drawing.Point(0, 0)
        Me.ChtAnalysisMonthly.Name = "ChtAnalysisMonthly"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.ChtAnalysisMonthly.Series.Add(Series4)
        Me.ChtAnalysisMonthly.Size = New System.Drawing.Size(794, 544)
        Me.ChtAnalysisMonthly.TabIndex = 0
        Me.ChtAnalysisMonthly.Text = "Chart1"
        '
        'UcWorktimeAnalysis
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpWorktimeAnalysis)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcWorktimeAnalysis"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.TlpWorktimeAnalysis.ResumeLayout(False)
        Me.PanMenu.ResumeLayout(False)
        Me.PanMenu.PerformLayout()
        Me.PanChats.ResumeLayout(False)
        CType(Me.ChtAnalysisYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChtAnalysisMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpWorktimeAnalysis As TableLayoutPanel
    Friend WithEvents PanMenu As Panel
    Friend WithEvents LabYear As Label
    Friend WithEvents CmbYear As ComboBox
    Friend WithEvents TtWorktimeAnalysis As ToolTip
    Friend WithEvents PanChats As Panel
    Friend WithEvents ChtAnalysisMonthly As DataVisualization.Charting.Chart
    Friend WithEvents ChtAnalysisYear As DataVisualization.Charting.Chart
End Class
