Namespace Global.Wt3_Button
    ''' <summary>
    ''' The flat button of every form and view: a border of its own colour and size, and a tooltip
    ''' that shows when the mouse rests on it.
    ''' </summary>
    Public Class WorktimeButton
        Inherits Button

#Region "Deklaration"
        Private ReadOnly MyToolTip As New ToolTip
        Private MyToolTipText As String
#End Region

#Region "Properties"
        Public Property BorderColor As Color
            Get
                Return FlatAppearance.BorderColor
            End Get
            Set(value As Color)
                FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property BorderSize As Integer
            Get
                Return FlatAppearance.BorderSize
            End Get
            Set(value As Integer)
                FlatAppearance.BorderSize = value
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return MyToolTipText
            End Get
            Set(value As String)
                MyToolTipText = value
                MyToolTip.SetToolTip(Me, value)
            End Set
        End Property
#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then MyToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
