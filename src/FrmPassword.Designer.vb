<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPassword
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
        Me.PicPassword = New System.Windows.Forms.PictureBox()
        Me.LabInfo = New System.Windows.Forms.Label()
        Me.LabPassword = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.WtbOK = New Wt3_Button.WorktimeButton()
        Me.WtbCancel = New Wt3_Button.WorktimeButton()
        CType(Me.PicPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicPassword
        '
        Me.PicPassword.Image = Global.Worktime_3.My.Resources.Resources.password
        Me.PicPassword.Location = New System.Drawing.Point(12, 12)
        Me.PicPassword.Name = "PicPassword"
        Me.PicPassword.Size = New System.Drawing.Size(48, 48)
        Me.PicPassword.TabIndex = 5
        Me.PicPassword.TabStop = False
        '
        'LabInfo
        '
        Me.LabInfo.Location = New System.Drawing.Point(72, 12)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Size = New System.Drawing.Size(300, 40)
        Me.LabInfo.TabIndex = 3
        Me.LabInfo.Text = "LabInfo"
        '
        'LabPassword
        '
        Me.LabPassword.AutoSize = True
        Me.LabPassword.Location = New System.Drawing.Point(72, 56)
        Me.LabPassword.Name = "LabPassword"
        Me.LabPassword.Size = New System.Drawing.Size(87, 16)
        Me.LabPassword.TabIndex = 4
        Me.LabPassword.Text = "LabPassword"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(72, 76)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(300, 22)
        Me.TxtPassword.TabIndex = 0
        '
        'WtbOK
        '
        Me.WtbOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbOK.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbOK.BorderColor = System.Drawing.Color.Silver
        Me.WtbOK.BorderSize = 2
        Me.WtbOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.WtbOK.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbOK.FlatAppearance.BorderSize = 2
        Me.WtbOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbOK.Location = New System.Drawing.Point(166, 114)
        Me.WtbOK.Name = "WtbOK"
        Me.WtbOK.Size = New System.Drawing.Size(100, 28)
        Me.WtbOK.TabIndex = 1
        Me.WtbOK.Text = "WtbOK"
        Me.WtbOK.ToolTipText = Nothing
        Me.WtbOK.UseVisualStyleBackColor = False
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
        Me.WtbCancel.Location = New System.Drawing.Point(272, 114)
        Me.WtbCancel.Name = "WtbCancel"
        Me.WtbCancel.Size = New System.Drawing.Size(100, 28)
        Me.WtbCancel.TabIndex = 2
        Me.WtbCancel.Text = "WtbCancel"
        Me.WtbCancel.ToolTipText = Nothing
        Me.WtbCancel.UseVisualStyleBackColor = False
        '
        'FrmPassword
        '
        Me.AcceptButton = Me.WtbOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.WtbCancel
        Me.ClientSize = New System.Drawing.Size(384, 154)
        Me.Controls.Add(Me.PicPassword)
        Me.Controls.Add(Me.LabInfo)
        Me.Controls.Add(Me.LabPassword)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.WtbOK)
        Me.Controls.Add(Me.WtbCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPassword"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmPassword"
        CType(Me.PicPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PicPassword As PictureBox
    Friend WithEvents LabInfo As Label
    Friend WithEvents LabPassword As Label
    Friend WithEvents TxtPassword As TextBox
    Friend WithEvents WtbOK As Wt3_Button.WorktimeButton
    Friend WithEvents WtbCancel As Wt3_Button.WorktimeButton
End Class
