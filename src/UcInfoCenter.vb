''' <summary>
''' A chat-style message panel: a timer starts a background worker that loads a message table from
''' GetMessagesTable, and on completion the UI thread appends one InfoMessage control per row in
''' Me_Id order, then records the highest id. Sending runs a second worker that passes the typed
''' text to InsertMessage. The text box is cleared only when that call reports success, and the send
''' button is re-enabled either way. DtMessages is written by the recall worker's DoWork and read in
''' its completion handler, so it must not be replaced while a recall is running.
''' </summary>
Public Class UcInfoCenter
    Friend MyMessage As InfoMessage
    ''' <summary>
    ''' Starts at 0 and holds the largest Me_Id shown so far; each poll passes it to
    ''' GetMessagesTable.
    ''' </summary>
    Private RecallMessagesId As Integer
    Private DtMessages As New DataTable
    Private MessageFilter As String
    Private CurrentConnection As Boolean
    Private Members As List(Of String)

#Region "Languages"
    Protected Overrides Sub OnLoad(e As EventArgs)
        LabInfo.Text = My.Resources.Language.Info_InfoCenter
        LabMessages.Text = My.Resources.Language.App_Messages & ":"
        LabNewMessage.Text = My.Resources.Language.App_NewMessage & ":"

        WtbMessageSend.ToolTipText = My.Resources.Language.ToolTip_SendMessage

        ' The first recall fires after the designer-set interval; the Tick handler then raises the
        ' interval.
        TmrRecallMessages.Enabled = True

        MyBase.OnLoad(e)

        LabMessageLength.Text = TxtMessage.TextLength.ToString & "/" & TxtMessage.MaxLength.ToString
    End Sub
#End Region

    Private Sub UcInfoCenter_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If DtMessages IsNot Nothing Then
            DtMessages.Dispose()
        End If
    End Sub

    Private Sub PanInfo_Resize(sender As Object, e As EventArgs) Handles PanInfo.Resize
        LabInfo.MaximumSize = New Size(PanInfo.Width - 40, 0)
    End Sub

    Private Sub FlpMessages_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FlpMessages.KeyPress
        TxtMessage.Focus()
        TxtMessage.SelectionLength = 0
        TxtMessage.SelectionStart = TxtMessage.TextLength
    End Sub

    Private Sub FlpMessages_MouseEnter(sender As Object, e As EventArgs) Handles FlpMessages.MouseEnter
        FlpMessages.Focus()
    End Sub

    Private Sub FlpMessages_Click(sender As Object, e As EventArgs) Handles FlpMessages.Click, PicInfoCenter.Click, PanMessage.Click, PanNewMessage.Click, TxtMessage.Click, TlpInfoCenter.Click
        MyBase.OnClick(e)
    End Sub

    Private Sub TxtMessage_TextChanged(sender As Object, e As EventArgs) Handles TxtMessage.TextChanged
        If TxtMessage.TextLength.Equals(0) Then
            TxtMessage.Height = 42
            PanNewMessage.Height = 90
        Else
            ' Each line adds 20 px plus 22 of padding, so three lines give 82 and a panel of 130.
            ' An empty box has no lines and would give 22, hence the fixed 42/90 branch.
            TxtMessage.Height = TxtMessage.Lines.Count * 20 + 22
            PanNewMessage.Height = TxtMessage.Height + 48
        End If

        LabMessageLength.Text = TxtMessage.TextLength.ToString & "/" & TxtMessage.MaxLength.ToString
    End Sub

    Private Sub TxtMessage_Leave(sender As Object, e As EventArgs) Handles TxtMessage.Leave
        TxtMessage.Text = Trim(TxtMessage.Text)
    End Sub

    Private Sub TmrRecallMessages_Tick(sender As Object, e As EventArgs) Handles TmrRecallMessages.Tick
        ' Skipping busy ticks keeps recalls from overlapping, so DtMessages is never swapped while
        ' the completion handler reads it.
        If BgwRecallMessages.IsBusy = False Then
            BgwRecallMessages.RunWorkerAsync()

            ' The interval is only ever raised, so after the first tick recalls run at least 30
            ' seconds apart.
            If TmrRecallMessages.Interval < 30000 Then TmrRecallMessages.Interval = 30000
        End If
    End Sub

    Private Sub WtbMessageSend_Click(sender As Object, e As EventArgs) Handles WtbMessageSend.Click
        If BgwSendMessage.IsBusy = False AndAlso TxtMessage.TextLength > 0 Then
            ' Disabled until RunWorkerCompleted, so repeated clicks cannot queue duplicate sends.
            WtbMessageSend.Enabled = False
            BgwSendMessage.RunWorkerAsync(TxtMessage.Text)
        End If
    End Sub

#Region "Background Workers"
    Private Sub BgwSendMessage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgwSendMessage.DoWork
        ' A False result is reported as Cancel, which makes the completion handler keep the text
        ' for another try.
        e.Cancel = Not (InsertMessage(CStr(e.Argument)))
    End Sub

    Private Sub BgwSendMessage_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwSendMessage.RunWorkerCompleted
        If e.Cancelled = False Then
            TxtMessage.Text = String.Empty
        End If
        WtbMessageSend.Enabled = True
    End Sub

    Private Sub BgwRecallMessages_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgwRecallMessages.DoWork
        DtMessages = GetMessagesTable(RecallMessagesId)

        ' On failure the completion handler skips everything, leaving RecallMessagesId unchanged
        ' so the next tick asks again from the same id.
        If DtMessages Is Nothing Then e.Cancel = True
    End Sub

    Private Sub BgwRecallMessages_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwRecallMessages.RunWorkerCompleted
        If e.Cancelled = False Then
            If DtMessages.Rows.Count > 0 Then
                Dim Mes As DataView
                Mes = New DataView()
                Mes.Table = DtMessages
                ' Sorting makes controls appear in id order whatever order the rows arrive in.
                Mes.Sort = "Me_Id"

                For Each Row As DataRowView In Mes
                    MyMessage = New InfoMessage() With {
                        .Width = FlpMessages.Width - 34,
                        .Height = 40
                    }

                    FlpMessages.Controls.Add(MyMessage)
                    MyMessage.InfoForeColor = SystemColors.Highlight
                    MyMessage.BackColor = SystemColors.Info
                    MyMessage.ForeColor = SystemColors.InfoText

                    MyMessage.MessageName = Row("Me_Name").ToString
                    MyMessage.MessageDate = CDate(Row("Me_Date"))
                    MyMessage.MessageText = Row("Me_Text").ToString
                Next

                ' Only reached when rows were added, so the control collection is never empty
                ' here.
                FlpMessages.ScrollControlIntoView(FlpMessages.Controls.Item(FlpMessages.Controls.Count() - 1))

                ' For rows with ids 7, 9 and 8 this stores 9.
                RecallMessagesId = CInt(DtMessages.Compute("MAX(Me_Id)", ""))
            End If

            DtMessages.Reset()
        End If
    End Sub
#End Region

End Class
