<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplWorktime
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
    Friend WithEvents MainLayoutPanel As TableLayoutPanel

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplWorktime))
        Me.MainLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabTitel = New System.Windows.Forms.Label()
        Me.PanVersion = New System.Windows.Forms.Panel()
        Me.LabCopyright = New System.Windows.Forms.Label()
        Me.LabSqlVersion = New System.Windows.Forms.Label()
        Me.LabVersion = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabMobile = New System.Windows.Forms.Label()
        Me.LabCompany = New System.Windows.Forms.Label()
        Me.MainLayoutPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanVersion.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackgroundImage = CType(resources.GetObject("MainLayoutPanel.BackgroundImage"), System.Drawing.Image)
        Me.MainLayoutPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainLayoutPanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.MainLayoutPanel.ColumnCount = 2
        Me.MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutPanel.Controls.Add(Me.PictureBox1, 0, 0)
        Me.MainLayoutPanel.Controls.Add(Me.LabTitel, 1, 0)
        Me.MainLayoutPanel.Controls.Add(Me.PanVersion, 1, 1)
        Me.MainLayoutPanel.Controls.Add(Me.Panel1, 0, 1)
        Me.MainLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.RowCount = 2
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutPanel.Size = New System.Drawing.Size(496, 303)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.bunte
        Me.PictureBox1.Location = New System.Drawing.Point(11, 11)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 53)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LabTitel
        '
        Me.LabTitel.BackColor = System.Drawing.SystemColors.Window
        Me.LabTitel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTitel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabTitel.Location = New System.Drawing.Point(251, 1)
        Me.LabTitel.Name = "LabTitel"
        Me.LabTitel.Size = New System.Drawing.Size(241, 150)
        Me.LabTitel.TabIndex = 3
        Me.LabTitel.Text = "LabTitel"
        Me.LabTitel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanVersion
        '
        Me.PanVersion.BackColor = System.Drawing.SystemColors.Window
        Me.PanVersion.Controls.Add(Me.LabCopyright)
        Me.PanVersion.Controls.Add(Me.LabSqlVersion)
        Me.PanVersion.Controls.Add(Me.LabVersion)
        Me.PanVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanVersion.Location = New System.Drawing.Point(248, 152)
        Me.PanVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.PanVersion.Name = "PanVersion"
        Me.PanVersion.Size = New System.Drawing.Size(247, 150)
        Me.PanVersion.TabIndex = 4
        '
        'LabCopyright
        '
        Me.LabCopyright.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCopyright.Location = New System.Drawing.Point(5, 62)
        Me.LabCopyright.Margin = New System.Windows.Forms.Padding(5, 10, 3, 5)
        Me.LabCopyright.Name = "LabCopyright"
        Me.LabCopyright.Size = New System.Drawing.Size(231, 75)
        Me.LabCopyright.TabIndex = 2
        Me.LabCopyright.Text = "Copyright: {0}"
        '
        'LabSqlVersion
        '
        Me.LabSqlVersion.AutoSize = True
        Me.LabSqlVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSqlVersion.Location = New System.Drawing.Point(5, 31)
        Me.LabSqlVersion.Margin = New System.Windows.Forms.Padding(5, 5, 3, 5)
        Me.LabSqlVersion.Name = "LabSqlVersion"
        Me.LabSqlVersion.Size = New System.Drawing.Size(123, 16)
        Me.LabSqlVersion.TabIndex = 1
        Me.LabSqlVersion.Text = "MySQL Version: {0}"
        '
        'LabVersion
        '
        Me.LabVersion.AutoSize = True
        Me.LabVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabVersion.Location = New System.Drawing.Point(5, 5)
        Me.LabVersion.Margin = New System.Windows.Forms.Padding(5, 5, 3, 5)
        Me.LabVersion.Name = "LabVersion"
        Me.LabVersion.Size = New System.Drawing.Size(76, 16)
        Me.LabVersion.TabIndex = 0
        Me.LabVersion.Text = "Version: {0}"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.LabCompany)
        Me.Panel1.Controls.Add(Me.LabMobile)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 152)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 150)
        Me.Panel1.TabIndex = 5
        '
        'LabMobile
        '
        Me.LabMobile.AutoSize = True
        Me.LabMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMobile.Location = New System.Drawing.Point(13, 124)
        Me.LabMobile.Margin = New System.Windows.Forms.Padding(5, 5, 3, 5)
        Me.LabMobile.Name = "LabMobile"
        Me.LabMobile.Size = New System.Drawing.Size(56, 13)
        Me.LabMobile.TabIndex = 0
        Me.LabMobile.Text = "LabMobile"
        '
        'LabCompany
        '
        Me.LabCompany.AutoSize = True
        Me.LabCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCompany.Location = New System.Drawing.Point(13, 101)
        Me.LabCompany.Margin = New System.Windows.Forms.Padding(5)
        Me.LabCompany.Name = "LabCompany"
        Me.LabCompany.Size = New System.Drawing.Size(69, 13)
        Me.LabCompany.TabIndex = 1
        Me.LabCompany.Text = "LabCompany"
        '
        'SplWorktime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 303)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplWorktime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.MainLayoutPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanVersion.ResumeLayout(False)
        Me.PanVersion.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LabTitel As Label
    Friend WithEvents PanVersion As Panel
    Friend WithEvents LabVersion As Label
    Friend WithEvents LabSqlVersion As Label
    Friend WithEvents LabCopyright As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LabMobile As Label
    Friend WithEvents LabCompany As Label
End Class
