' Shows one message as a top-docked panel with a name at the top left, a two-line date and time at
' the top right, and wrapping body text below, all clipped to rounded corners. Each property keeps
' its value in a field and copies it into one of three labels. On resize, the date is realigned
' and the text handler rewraps the body and sets the panel height to fit. The region is then
' rebuilt for the new size. Setting Height inside that handler raises SizeChanged once more, but
' the second pass computes the same height, so the layout settles.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class InfoMessage
    Inherits Panel

#Region "Deklaration"

    Private MyName As String
    Private MyDate As Date
    Private MyText As String
    Private MyInfoForeColore As Color
    ''' <summary>
    ''' Only the name label has a fixed position; the date and text labels are placed from the
    ''' current size by the layout code.
    ''' </summary>
    Private LabName As New Label With {.AutoSize = True, .Location = New Point(5, 5)}
    Private LabDate As New Label With {.AutoSize = True, .TextAlign = ContentAlignment.TopRight}
    Private WithEvents LabText As New Label With {.AutoSize = True}
#End Region

#Region "SubNew"
    Public Sub New()

        BorderStyle = BorderStyle.None
        Dock = DockStyle.Top
        Margin = New Padding(6, 4, 6, 4)

        Controls.AddRange({LabName, LabDate, LabText})
    End Sub

#End Region

#Region "Properties"

    Public Property MessageName As String
        Get
            Return MyName
        End Get
        Set(value As String)
            MyName = value
            LabName.Text = value
        End Set
    End Property

    Public Property MessageDate As Date
        Get
            Return MyDate
        End Get
        Set(value As Date)
            MyDate = value
            ' Date and time go on separate lines, so the date label is two lines tall and the body
            ' text is placed below both.
            LabDate.Text = value.ToShortDateString & vbCrLf & value.ToShortTimeString
            ' Right-aligns the date 5 px from the edge using the current Width and the label's
            ' autosized width. It is placed here and moved again on resize.
            LabDate.Location = New Point(Width - LabDate.Width - 5, 5)
        End Set
    End Property

    Public Property MessageText As String
        Get
            Return MyText
        End Get
        Set(value As String)
            MyText = value
            LabText.Text = value
        End Set
    End Property

    Public Property InfoForeColor As Color
        Get
            Return MyInfoForeColore
        End Get
        Set(value As Color)
            MyInfoForeColore = value
            LabName.ForeColor = value
            LabDate.ForeColor = value
        End Set
    End Property
#End Region

#Region "Funktionen"
    ''' <summary>
    ''' Builds the clip region by tracing the edges clockwise from the top-left corner, joining
    ''' straight edges with arcs. Each corner arc is drawn inside a Radius-by-Radius square, so a
    ''' value of 30 gives a curve spanning 30 px per corner.
    ''' </summary>
    Private Function Abrunden(Was As Object, X As Integer, Y As Integer, Width As Integer, Height As Integer,
                               Radius As Integer) As Region

        Using GrP As New Drawing2D.GraphicsPath()
            GrP.AddLine(X + Radius, Y, X + Width - Radius, Y)
            GrP.AddArc(X + Width - Radius, Y, Radius, Radius, 270, 90)
            GrP.AddLine(X + Width, Y + Radius, X + Width, Y + Height - Radius)
            GrP.AddArc(X + Width - Radius, Y + Height - Radius, Radius, Radius, 0, 90)
            GrP.AddLine(X + Width - Radius, Y + Height, X + Radius, Y + Height)
            GrP.AddArc(X, Y + Height - Radius, Radius, Radius, 90, 90)
            GrP.AddLine(X, Y + Height - Radius, X, Y + Radius)
            GrP.AddArc(X, Y, Radius, Radius, 180, 90)
            GrP.CloseFigure()
            Return New Region(GrP)
        End Using
    End Function
#End Region

#Region "Sub/On..."
    Private Sub InfoMessage_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        LabDate.Location = New Point(Width - LabDate.Width - 5, 5)
        ' Reruns the text layout so the wrap width and panel height follow the new Width.
        LabText_TextChanged(LabText, EventArgs.Empty)
        Region = Abrunden(Me, 0, 0, Width, Height, 30)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        'eigene Label verhindern Fokus Gewinn
        Parent.Focus()
    End Sub
    Private Sub LabText_TextChanged(sender As Object, e As EventArgs) Handles LabText.TextChanged
        ' The wrap width leaves 5 px on each side, and a maximum height of 0 means no height
        ' limit. It uses the current Width and runs again on resize.
        LabText.MaximumSize = New Size(Width - 10, 0)
        'zwischen Date und Text Abstand 5
        LabText.Location = New Point(5, LabDate.Height + 5)
        'um 5 nach unten und oben Vergrößern
        Height = LabDate.Height + LabText.Height + 10
    End Sub

#End Region

End Class
