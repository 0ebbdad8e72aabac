<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
		Me.SsMain = New System.Windows.Forms.StatusStrip()
		Me.TsslOnline = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TsslLastUpdate = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TsslCurrentPrinter = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TsslFileSize = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TsslWtRecords = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TsslExRecords = New System.Windows.Forms.ToolStripStatusLabel()
		Me.PanDisplay = New System.Windows.Forms.Panel()
		Me.BgwOnlindeUpdate = New System.ComponentModel.BackgroundWorker()
		Me.TimOnlineUpdate = New System.Windows.Forms.Timer(Me.components)
		Me.MyNavigation = New Worktime_3.UcNavigation()
		Me.MyMenu = New Worktime_3.UcMenu()
		Me.SsMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'SsMain
		'
		Me.SsMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
		Me.SsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsslOnline, Me.TsslLastUpdate, Me.TsslCurrentPrinter, Me.TsslFileSize, Me.TsslWtRecords, Me.TsslExRecords})
		Me.SsMain.Location = New System.Drawing.Point(0, 635)
		Me.SsMain.Name = "SsMain"
		Me.SsMain.ShowItemToolTips = True
		Me.SsMain.Size = New System.Drawing.Size(884, 26)
		Me.SsMain.TabIndex = 0
		Me.SsMain.Text = "SsMain"
		'
		'TsslOnline
		'
		Me.TsslOnline.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslOnline.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslOnline.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TsslOnline.Name = "TsslOnline"
		Me.TsslOnline.Size = New System.Drawing.Size(49, 21)
		Me.TsslOnline.Text = "Online"
		'
		'TsslLastUpdate
		'
		Me.TsslLastUpdate.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslLastUpdate.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslLastUpdate.Name = "TsslLastUpdate"
		Me.TsslLastUpdate.Size = New System.Drawing.Size(99, 21)
		Me.TsslLastUpdate.Text = "TsslLastUpdate"
		'
		'TsslCurrentPrinter
		'
		Me.TsslCurrentPrinter.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslCurrentPrinter.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslCurrentPrinter.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.TsslCurrentPrinter.Image = My.Resources.Resources.printer16
		Me.TsslCurrentPrinter.Name = "TsslCurrentPrinter"
		Me.TsslCurrentPrinter.Size = New System.Drawing.Size(130, 21)
		Me.TsslCurrentPrinter.Text = "TsslCurrentPrinter"
		'
		'TsslFileSize
		'
		Me.TsslFileSize.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslFileSize.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslFileSize.Image = My.Resources.Resources.database16
		Me.TsslFileSize.Name = "TsslFileSize"
		Me.TsslFileSize.Size = New System.Drawing.Size(91, 21)
		Me.TsslFileSize.Text = "TsslFileSize"
		'
		'TsslWtRecords
		'
		Me.TsslWtRecords.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslWtRecords.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslWtRecords.Image = My.Resources.Resources.records16
		Me.TsslWtRecords.Name = "TsslWtRecords"
		Me.TsslWtRecords.Size = New System.Drawing.Size(113, 21)
		Me.TsslWtRecords.Text = "TsslWtRecords"
		'
		'TsslExRecords
		'
		Me.TsslExRecords.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.TsslExRecords.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.TsslExRecords.Image = My.Resources.Resources.records16
		Me.TsslExRecords.Name = "TsslExRecords"
		Me.TsslExRecords.Size = New System.Drawing.Size(110, 21)
		Me.TsslExRecords.Text = "TsslExRecords"
		'
		'PanDisplay
		'
		Me.PanDisplay.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PanDisplay.Location = New System.Drawing.Point(0, 40)
		Me.PanDisplay.Name = "PanDisplay"
		Me.PanDisplay.Size = New System.Drawing.Size(884, 595)
		Me.PanDisplay.TabIndex = 4
		'
		'BgwOnlindeUpdate
		'
		'
		'TimOnlineUpdate
		'
		Me.TimOnlineUpdate.Enabled = True
		Me.TimOnlineUpdate.Interval = 10000
		'
		'MyNavigation
		'
		Me.MyNavigation.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.MyNavigation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.MyNavigation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MyNavigation.IsOpen = False
		Me.MyNavigation.Location = New System.Drawing.Point(123, 13)
		Me.MyNavigation.Margin = New System.Windows.Forms.Padding(4)
		Me.MyNavigation.Name = "MyNavigation"
		Me.MyNavigation.Size = New System.Drawing.Size(250, 618)
		Me.MyNavigation.TabIndex = 3
		'
		'MyMenu
		'
		Me.MyMenu.BackColor = System.Drawing.Color.Navy
		Me.MyMenu.BackColor2 = System.Drawing.Color.Empty
		Me.MyMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.MyMenu.Dock = System.Windows.Forms.DockStyle.Top
		Me.MyMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MyMenu.Location = New System.Drawing.Point(0, 0)
		Me.MyMenu.Margin = New System.Windows.Forms.Padding(4)
		Me.MyMenu.Name = "MyMenu"
		Me.MyMenu.Size = New System.Drawing.Size(884, 40)
		Me.MyMenu.TabIndex = 2
		'
		'FrmMain
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.ClientSize = New System.Drawing.Size(884, 661)
		Me.Controls.Add(Me.MyNavigation)
		Me.Controls.Add(Me.PanDisplay)
		Me.Controls.Add(Me.MyMenu)
		Me.Controls.Add(Me.SsMain)
		Me.DoubleBuffered = True
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Margin = New System.Windows.Forms.Padding(4)
		Me.MinimumSize = New System.Drawing.Size(900, 700)
		Me.Name = "FrmMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "FrmMain"
		Me.SsMain.ResumeLayout(False)
		Me.SsMain.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents SsMain As StatusStrip
	Friend WithEvents TsslOnline As ToolStripStatusLabel
	Friend WithEvents MyMenu As UcMenu
	Friend WithEvents MyNavigation As UcNavigation
	Friend WithEvents PanDisplay As Panel

	Friend WithEvents TsslCurrentPrinter As ToolStripStatusLabel
	Friend WithEvents TsslLastUpdate As ToolStripStatusLabel
	Friend WithEvents BgwOnlindeUpdate As System.ComponentModel.BackgroundWorker
	Friend WithEvents TimOnlineUpdate As System.Windows.Forms.Timer
	Friend WithEvents TsslFileSize As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents TsslWtRecords As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents TsslExRecords As System.Windows.Forms.ToolStripStatusLabel
End Class
