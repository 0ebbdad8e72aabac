<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcInfoCenter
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
        Me.TlpInfoCenter = New System.Windows.Forms.TableLayoutPanel()
        Me.PanInfo = New System.Windows.Forms.Panel()
        Me.LabInfo = New System.Windows.Forms.Label()
        Me.LabMessages = New System.Windows.Forms.Label()
        Me.LabNewMessage = New System.Windows.Forms.Label()
        Me.FlpMessages = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanMessage = New System.Windows.Forms.Panel()
        Me.PanNewMessage = New System.Windows.Forms.Panel()
        Me.LabMessageLength = New System.Windows.Forms.Label()
        Me.TxtMessage = New System.Windows.Forms.TextBox()
        Me.PicInfoCenter = New System.Windows.Forms.PictureBox()
        Me.BgwSendMessage = New System.ComponentModel.BackgroundWorker()
        Me.TmrRecallMessages = New System.Windows.Forms.Timer(Me.components)
        Me.BgwRecallMessages = New System.ComponentModel.BackgroundWorker()
        Me.WtbMessageSend = New Wt3_Button.WorktimeButton()
        Me.TlpInfoCenter.SuspendLayout()
        Me.PanInfo.SuspendLayout()
        Me.PanMessage.SuspendLayout()
        Me.PanNewMessage.SuspendLayout()
        CType(Me.PicInfoCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpInfoCenter
        '
        Me.TlpInfoCenter.ColumnCount = 2
        Me.TlpInfoCenter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpInfoCenter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpInfoCenter.Controls.Add(Me.PanInfo, 0, 0)
        Me.TlpInfoCenter.Controls.Add(Me.LabMessages, 0, 1)
        Me.TlpInfoCenter.Controls.Add(Me.LabNewMessage, 1, 1)
        Me.TlpInfoCenter.Controls.Add(Me.FlpMessages, 0, 2)
        Me.TlpInfoCenter.Controls.Add(Me.PanMessage, 1, 2)
        Me.TlpInfoCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpInfoCenter.Location = New System.Drawing.Point(0, 0)
        Me.TlpInfoCenter.Name = "TlpInfoCenter"
        Me.TlpInfoCenter.RowCount = 3
        Me.TlpInfoCenter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TlpInfoCenter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpInfoCenter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInfoCenter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpInfoCenter.Size = New System.Drawing.Size(800, 600)
        Me.TlpInfoCenter.TabIndex = 0
        '
        'PanInfo
        '
        Me.TlpInfoCenter.SetColumnSpan(Me.PanInfo, 2)
        Me.PanInfo.Controls.Add(Me.LabInfo)
        Me.PanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.PanInfo.Name = "PanInfo"
        Me.PanInfo.Size = New System.Drawing.Size(800, 60)
        Me.PanInfo.TabIndex = 0
        '
        'LabInfo
        '
        Me.LabInfo.AutoSize = True
        Me.LabInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabInfo.Location = New System.Drawing.Point(20, 10)
        Me.LabInfo.Margin = New System.Windows.Forms.Padding(20, 10, 3, 0)
        Me.LabInfo.Name = "LabInfo"
        Me.LabInfo.Size = New System.Drawing.Size(64, 20)
        Me.LabInfo.TabIndex = 0
        Me.LabInfo.Text = "LabInfo"
        '
        'LabMessages
        '
        Me.LabMessages.AutoSize = True
        Me.LabMessages.Location = New System.Drawing.Point(20, 65)
        Me.LabMessages.Margin = New System.Windows.Forms.Padding(20, 5, 3, 0)
        Me.LabMessages.Name = "LabMessages"
        Me.LabMessages.Size = New System.Drawing.Size(109, 20)
        Me.LabMessages.TabIndex = 1
        Me.LabMessages.Text = "LabMessages"
        '
        'LabNewMessage
        '
        Me.LabNewMessage.AutoSize = True
        Me.LabNewMessage.Location = New System.Drawing.Point(400, 65)
        Me.LabNewMessage.Margin = New System.Windows.Forms.Padding(0, 5, 3, 0)
        Me.LabNewMessage.Name = "LabNewMessage"
        Me.LabNewMessage.Size = New System.Drawing.Size(132, 20)
        Me.LabNewMessage.TabIndex = 3
        Me.LabNewMessage.Text = "LabNewMessage"
        '
        'FlpMessages
        '
        Me.FlpMessages.AutoScroll = True
        Me.FlpMessages.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.FlpMessages.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlpMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlpMessages.Location = New System.Drawing.Point(20, 90)
        Me.FlpMessages.Margin = New System.Windows.Forms.Padding(20, 0, 5, 10)
        Me.FlpMessages.Name = "FlpMessages"
        Me.FlpMessages.Size = New System.Drawing.Size(375, 500)
        Me.FlpMessages.TabIndex = 2
        '
        'PanMessage
        '
        Me.PanMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanMessage.Controls.Add(Me.PanNewMessage)
        Me.PanMessage.Controls.Add(Me.PicInfoCenter)
        Me.PanMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanMessage.Location = New System.Drawing.Point(405, 90)
        Me.PanMessage.Margin = New System.Windows.Forms.Padding(5, 0, 20, 10)
        Me.PanMessage.Name = "PanMessage"
        Me.PanMessage.Size = New System.Drawing.Size(375, 500)
        Me.PanMessage.TabIndex = 5
        '
        'PanNewMessage
        '
        Me.PanNewMessage.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PanNewMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanNewMessage.Controls.Add(Me.WtbMessageSend)
        Me.PanNewMessage.Controls.Add(Me.LabMessageLength)
        Me.PanNewMessage.Controls.Add(Me.TxtMessage)
        Me.PanNewMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanNewMessage.Location = New System.Drawing.Point(0, 0)
        Me.PanNewMessage.Margin = New System.Windows.Forms.Padding(0)
        Me.PanNewMessage.Name = "PanNewMessage"
        Me.PanNewMessage.Size = New System.Drawing.Size(373, 90)
        Me.PanNewMessage.TabIndex = 0
        '
        'LabMessageLength
        '
        Me.LabMessageLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabMessageLength.AutoSize = True
        Me.LabMessageLength.Location = New System.Drawing.Point(5, 63)
        Me.LabMessageLength.Margin = New System.Windows.Forms.Padding(5, 0, 3, 5)
        Me.LabMessageLength.Name = "LabMessageLength"
        Me.LabMessageLength.Size = New System.Drawing.Size(151, 20)
        Me.LabMessageLength.TabIndex = 1
        Me.LabMessageLength.Text = "LabMessageLength"
        '
        'TxtMessage
        '
        Me.TxtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtMessage.Location = New System.Drawing.Point(5, 5)
        Me.TxtMessage.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtMessage.MaxLength = 500
        Me.TxtMessage.Multiline = True
        Me.TxtMessage.Name = "TxtMessage"
        Me.TxtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtMessage.Size = New System.Drawing.Size(361, 40)
        Me.TxtMessage.TabIndex = 0
        Me.TxtMessage.WordWrap = False
        '
        'PicInfoCenter
        '
        Me.PicInfoCenter.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PicInfoCenter.Image = My.Resources.Resources.info_center256
        Me.PicInfoCenter.Location = New System.Drawing.Point(60, 131)
        Me.PicInfoCenter.Name = "PicInfoCenter"
        Me.PicInfoCenter.Size = New System.Drawing.Size(256, 256)
        Me.PicInfoCenter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicInfoCenter.TabIndex = 5
        Me.PicInfoCenter.TabStop = False
        '
        'TmrRecallMessages
        '
        Me.TmrRecallMessages.Interval = 2500
        '
        'WtbMessageSend
        '
        Me.WtbMessageSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WtbMessageSend.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.WtbMessageSend.BorderColor = System.Drawing.Color.Silver
        Me.WtbMessageSend.BorderSize = 2
        Me.WtbMessageSend.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.WtbMessageSend.FlatAppearance.BorderSize = 2
        Me.WtbMessageSend.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.WtbMessageSend.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.WtbMessageSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WtbMessageSend.Location = New System.Drawing.Point(316, 53)
        Me.WtbMessageSend.Margin = New System.Windows.Forms.Padding(3, 3, 5, 5)
        Me.WtbMessageSend.Name = "WtbMessageSend"
        Me.WtbMessageSend.Size = New System.Drawing.Size(50, 30)
        Me.WtbMessageSend.TabIndex = 2
        Me.WtbMessageSend.Text = ">>>"
        Me.WtbMessageSend.ToolTipText = Nothing
        Me.WtbMessageSend.UseVisualStyleBackColor = False
        '
        'UcInfoCenter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TlpInfoCenter)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UcInfoCenter"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.TlpInfoCenter.ResumeLayout(False)
        Me.TlpInfoCenter.PerformLayout()
        Me.PanInfo.ResumeLayout(False)
        Me.PanInfo.PerformLayout()
        Me.PanMessage.ResumeLayout(False)
        Me.PanMessage.PerformLayout()
        Me.PanNewMessage.ResumeLayout(False)
        Me.PanNewMessage.PerformLayout()
        CType(Me.PicInfoCenter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpInfoCenter As TableLayoutPanel
    Friend WithEvents PanInfo As Panel
    Friend WithEvents LabInfo As Label
    Friend WithEvents LabMessages As Label
    Friend WithEvents LabNewMessage As Label
    Friend WithEvents FlpMessages As FlowLayoutPanel
    Friend WithEvents PanNewMessage As Panel
    Friend WithEvents TxtMessage As TextBox
    Friend WithEvents LabMessageLength As Label
    Friend WithEvents BgwSendMessage As System.ComponentModel.BackgroundWorker
    Friend WithEvents TmrRecallMessages As Timer
    Friend WithEvents BgwRecallMessages As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanMessage As Panel
    Friend WithEvents PicInfoCenter As PictureBox
    Friend WithEvents WtbMessageSend As Wt3_Button.WorktimeButton
End Class
