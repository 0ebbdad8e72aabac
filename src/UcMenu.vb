' Draws a header bar filled with a horizontal gradient from BackColor to BackColor2, carrying a
' caption, an image, a menu button and a clock that a timer keeps current. Clicks on the caption,
' the clock and the button are passed on as the control's own Click, so one handler covers the
' whole bar. The labels and the button are made transparent at load so the gradient shows behind
' them.
Imports System.Drawing.Drawing2D

Public Class UcMenu
#Region "Funktionen"
    Private Sub SetDateTime()
        ' Time comes first and the date second here, while the tooltip shows the long date form.
        LabDateTime.Text = Now.ToShortTimeString & vbCrLf & Now.ToShortDateString
        TtMenu.SetToolTip(LabDateTime, Now.ToLongDateString)
    End Sub

#End Region

#Region "Deklaration"
    Private MyBackColor2 As Color
#End Region

#Region "SubNew"


#End Region

#Region "Properties"

    ''' <summary>
    ''' Text reads and writes the caption label, so the visible caption is whatever is assigned
    ''' here.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return LabText.Text
        End Get
        Set(value As String)
            LabText.Text = value
        End Set
    End Property
    Public Property Image As Image
        Get
            Return PicImage.Image
        End Get
        Set(value As Image)
            PicImage.Image = value
        End Set
    End Property
    Public Property BackColor2 As Color
        Get
            Return MyBackColor2
        End Get
        Set(value As Color)
            MyBackColor2 = value
        End Set
    End Property

#End Region

#Region "Funktionen"

#End Region

#Region "Sub/On..."

    Protected Overrides Sub OnLoad(e As EventArgs)
        TtMenu.SetToolTip(ButMenu, My.Resources.Language.ToolTip_NavigationOpen)
        ButMenu.BackColor = Color.Transparent
        ButMenu.FlatStyle = FlatStyle.Flat
        ButMenu.FlatAppearance.BorderSize = 0
        LabText.BackColor = Color.Transparent
        LabDateTime.BackColor = Color.Transparent
        LabDateTime.ForeColor = SystemColors.ControlText
        ' Fills the clock once at load so it is not blank until the first timer tick.
        SetDateTime()

        MyBase.OnLoad(e)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' A gradient brush cannot be built from an empty rectangle, so painting is skipped while
        ' the control has no size.
        If Width <= 0 OrElse Height <= 0 Then Return
        Dim rect As New Rectangle(0, 0, Width, Height)

        Using lgb As New LinearGradientBrush(
                    rect, BackColor, BackColor2,
                    LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(lgb, rect)
        End Using
    End Sub
    Private Sub TimDateTime_Tick(sender As Object, e As EventArgs) Handles TimDateTime.Tick
        SetDateTime()
    End Sub


#Region "mit eigenene Events belegen"

    ''' <summary>
    ''' Raises the control's own Click with the child's event arguments.
    ''' </summary>
    Private Sub LabText_Click(sender As Object, e As EventArgs) Handles LabText.Click
        MyBase.OnClick(e)
    End Sub

    Private Sub LabDateTime_Click(sender As Object, e As EventArgs) Handles LabDateTime.Click
        MyBase.OnClick(e)
    End Sub

    Private Sub ButMenu_Click(sender As Object, e As EventArgs) Handles ButMenu.Click
        MyBase.OnClick(e)
    End Sub

    Private Sub ButMenu_MouseEnter(sender As Object, e As EventArgs) Handles ButMenu.MouseEnter
        ButMenu.BackColor = SystemColors.Control
    End Sub

    Private Sub ButMenu_MouseLeave(sender As Object, e As EventArgs) Handles ButMenu.MouseLeave
        ButMenu.BackColor = Color.Transparent
    End Sub
#End Region

#End Region

End Class
