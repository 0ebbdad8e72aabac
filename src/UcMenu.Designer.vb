<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcMenu
    Inherits System.Windows.Forms.UserControl

    'Die Designerunterstützung benötigt den Component-Konstruktor.
    Public Sub New()
        MyBase.New()

        'Diesen Aufruf nicht löschen. Er wird vom Designer benötigt.
        InitializeComponent()

        'Initialisieren Sie Komponenten in der InitializeComponent()-Unterroutine.
    End Sub

    'Die Dispose-Methode bereinigt die Komponentenliste.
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

    'Wird vom Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButMenu = New System.Windows.Forms.Button()
        Me.LabText = New System.Windows.Forms.Label()
        Me.TtMenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabDateTime = New System.Windows.Forms.Label()
        Me.TimDateTime = New System.Windows.Forms.Timer(Me.components)
        Me.PicImage = New System.Windows.Forms.PictureBox()
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButMenu
        '
        Me.ButMenu.BackColor = System.Drawing.SystemColors.Control
        Me.ButMenu.BackgroundImage = My.Resources.Resources.menue_icon
        Me.ButMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButMenu.Location = New System.Drawing.Point(0, 0)
        Me.ButMenu.Name = "ButMenu"
        Me.ButMenu.Size = New System.Drawing.Size(40, 40)
        Me.ButMenu.TabIndex = 0
        Me.ButMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButMenu.UseVisualStyleBackColor = False
        '
        'LabText
        '
        Me.LabText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabText.Location = New System.Drawing.Point(76, 0)
        Me.LabText.Name = "LabText"
        Me.LabText.Size = New System.Drawing.Size(618, 40)
        Me.LabText.TabIndex = 1
        Me.LabText.Text = "Menü"
        Me.LabText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabDateTime
        '
        Me.LabDateTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDateTime.Location = New System.Drawing.Point(700, 0)
        Me.LabDateTime.Name = "LabDateTime"
        Me.LabDateTime.Size = New System.Drawing.Size(100, 40)
        Me.LabDateTime.TabIndex = 2
        Me.LabDateTime.Text = "00:00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "01.01.2023"
        Me.LabDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimDateTime
        '
        Me.TimDateTime.Enabled = True
        Me.TimDateTime.Interval = 15000
        '
        'PicImage
        '
        Me.PicImage.Location = New System.Drawing.Point(45, 7)
        Me.PicImage.Margin = New System.Windows.Forms.Padding(2, 7, 2, 7)
        Me.PicImage.Name = "PicImage"
        Me.PicImage.Size = New System.Drawing.Size(26, 26)
        Me.PicImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicImage.TabIndex = 3
        Me.PicImage.TabStop = False
        '
        'UcMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.LabDateTime)
        Me.Controls.Add(Me.LabText)
        Me.Controls.Add(Me.PicImage)
        Me.Controls.Add(Me.ButMenu)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcMenu"
        Me.Size = New System.Drawing.Size(800, 40)
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButMenu As Button
    Friend WithEvents LabText As Label
    Friend WithEvents TtMenu As ToolTip
    Friend WithEvents LabDateTime As Label
    Friend WithEvents TimDateTime As Timer
    Friend WithEvents PicImage As PictureBox
End Class
