''' <summary>
''' A TextBox that turns typed digits into a centred "HH:MM" time. Keystrokes are limited to digits
''' and backspace. When focus leaves, FormatTime pads, clamps or resets the text. TextTime exchanges
''' the value without its colon.
''' </summary>
Public Class ClTimebox
    Inherits TextBox

    Public Sub FormatTime()

        ' Non-digit text of two to four characters becomes "00:00"; its length of five then sends
        ' it to Case Else.
        If TextLength >= 2 AndAlso TextLength <= 4 AndAlso Not Me.Text Like New String("#"c, TextLength) Then
            Me.Text = "00:00"
        End If

        Select Case TextLength
            Case 0
                Me.Text = "00:00"

            Case 1
                Me.Text = "0" & Me.Text & ":00"

            Case 2
                ' Hours of 24 or more clamp to 24, so "30" becomes "24:00".
                If CInt(Me.Text) >= 24 Then
                    Me.Text = "24"
                End If
                Me.Text = Me.Text & ":00"

            ' Reads as one hour digit plus two minute digits: "945" gives "09:45", while "975"
            ' gives "09:00".
            Case 3
                Dim TmpStr = "0"
                TmpStr = TmpStr & Microsoft.VisualBasic.Left(Me.Text, 1)
                TmpStr = TmpStr & ":"
                If CInt(Microsoft.VisualBasic.Right(Me.Text, 2)) >= 60 Then
                    TmpStr = TmpStr & "00"
                Else
                    TmpStr = TmpStr & Microsoft.VisualBasic.Right(Me.Text, 2)
                End If
                Me.Text = TmpStr

            Case 4
                Dim TmpStr = Microsoft.VisualBasic.Left(Me.Text, 2)
                If CInt(TmpStr) >= 24 Then
                    TmpStr = "24"
                End If
                TmpStr = TmpStr & ":"
                ' A clamped hour of 24 always gets "00" minutes, so "2430" becomes "24:00".
                If TmpStr = "24:" OrElse CInt(Microsoft.VisualBasic.Right(Me.Text, 2)) >= 60 Then
                    TmpStr = TmpStr & "00"
                Else
                    TmpStr = TmpStr & Microsoft.VisualBasic.Right(Me.Text, 2)
                End If

                Me.Text = TmpStr
            Case Else
                ' "24:00" is kept as a special case; other text of five or more characters must
                ' parse as a date or time.
                If Me.Text <> "24:00" Then
                    If Not IsDate(Me.Text) Then Me.Text = "00:00"
                End If
        End Select

    End Sub

    Public Sub New()
        MyBase.New()
        Me.TextAlign = HorizontalAlignment.Center
    End Sub

    Public Property TextTime As String
        Get
            ' Only a five-character value drops its colon, so "09:45" returns "0945".
            If Text.Length.Equals(5) Then
                Return Text.Remove(2, 1)
            Else
                Return String.Empty
            End If
        End Get
        Set(value As String)
            Me.Text = value
            Me.FormatTime()
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)

        If InStr("0123456789" & Chr(8), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            ' If a formatted time is already shown, any digit or backspace clears it before the
            ' key is applied, so entry starts over.
            If (Text.Length >= 4 And InStr(Text, ":") > 0) Then
                Text = ""
            End If
        End If

        MyBase.OnKeyPress(e)

    End Sub
    Protected Overrides Sub OnLeave(e As EventArgs)

        FormatTime()
        MyBase.OnLeave(e)
    End Sub
End Class
