''' <summary>
''' Dialog that adds or edits one row of the Overtimes table in AppDataSet. The caller sets EditMode
''' and OvertimeId before showing it. Load then either fills the controls from the row with that id
''' or starts a new entry dated now. Apply requires non-empty occurrence text and non-zero hours. It
''' writes the date, trimmed text and hours into a new or existing row, then returns DialogResult
''' OK. Each error marker set during validation is cleared as soon as its control changes.
''' </summary>
Public Class FrmEditOvertimeAccount
    Private MyEditMode As Boolean
    Private MyOvertimeId As Integer
    Public Property EditMode As Boolean
        Get
            Return MyEditMode
        End Get
        Set
            MyEditMode = Value
        End Set
    End Property
    Public Property OvertimeId As Integer
        Get
            Return MyOvertimeId
        End Get
        Set
            MyOvertimeId = Value
        End Set
    End Property

    Private Sub FrmEditOvertimeAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = My.Resources.Language.App_OvertimeAccount

        If Not EditMode Then
            Text = Text & " <" & My.Resources.Language.App_RecordNewHours & ">"
            DtpDate.Value = Now()
        Else
            Text = Text & " <" & My.Resources.Language.App_RecordEditHours & ">"

            ' The table is keyed by a Short id, so the stored Integer is narrowed. A value outside
            ' the Short range throws an OverflowException here.
            Dim Row = AppDataSet.Overtimes.FindByOv_Id(CType(MyOvertimeId, Short))
            DtpDate.Value = CDate(Row!Ov_Date)
            TxtOccurrence.Text = Row!Ov_Operation.ToString
            NudHours.Value = CDec(Row!Ov_Hours)
        End If

        ' A maximum height of 0 leaves the height unlimited, so the label wraps within the form
        ' width minus 40.
        LabInfo.MaximumSize = New Size(Width - 40, 0)
        LabInfo.Text = My.Resources.Language.Info_EditOvertime
        LabDate.Text = My.Resources.Language.App_Date & ":"
        LabOccurrence.Text = My.Resources.Language.App_Occurrence & ":"
        LabHours.Text = My.Resources.Language.App_CorrectionHours & ":"
        WtbApply.Text = My.Resources.Language.But_Apply
        WtbApply.ToolTipText = My.Resources.Language.ToolTip_SaveAndClose
        WtbCancel.Text = My.Resources.Language.But_Cancel
        WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow

        TxtOccurrence.AutoCompleteCustomSource = GetOperationsCollection()
    End Sub

    Private Sub FrmEditOvertimeAccount_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using DivPen As Pen = New Pen(SystemColors.AppWorkspace, 2)
            Dim G As Graphics = e.Graphics
            ' Divider lines sit at fixed y positions between control groups. Because they use
            ' Width on every repaint, they span the form's current width.
            G.DrawLine(DivPen, 20, 70, Width - 40, 70)
            G.DrawLine(DivPen, 20, 110, Width - 40, 110)
            G.DrawLine(DivPen, 20, 185, Width - 40, 185)
            G.DrawLine(DivPen, 20, 226, Width - 40, 226)
        End Using
    End Sub

    Private Sub TxtOccurrence_TextChanged(sender As Object, e As EventArgs) Handles TxtOccurrence.TextChanged
        EpEditOvertimeAccount.SetError(TxtOccurrence, "")
    End Sub

    Private Sub NudHours_ValueChanged(sender As Object, e As EventArgs) Handles NudHours.ValueChanged
        EpEditOvertimeAccount.SetError(NudHours, "")

        ' Negative values are allowed and shown in red, so a correction can subtract hours.
        If NudHours.Value < 0 Then
            NudHours.ForeColor = Color.Red
        Else
            NudHours.ForeColor = SystemColors.WindowText
        End If
    End Sub

    Private Sub WtbApply_Click(sender As Object, e As EventArgs) Handles WtbApply.Click
        If TxtOccurrence.TextLength = 0 Then
            EpEditOvertimeAccount.SetIconPadding(TxtOccurrence, 5)
            EpEditOvertimeAccount.SetError(TxtOccurrence, My.Resources.Language.Err_NotEmpty)
            TxtOccurrence.Focus()
            Return
        End If

        ' Only zero is rejected; for example, -1.5 or 2 both pass.
        If NudHours.Value = 0 Then
            EpEditOvertimeAccount.SetIconPadding(NudHours, 5)
            EpEditOvertimeAccount.SetError(NudHours, My.Resources.Language.Err_ValueNotNull)
            Return
        End If

        Dim Row As System.Data.DataRow

        If Not MyEditMode Then
            Row = AppDataSet.Overtimes.NewRow
        Else
            Row = AppDataSet.Overtimes.FindByOv_Id(CType(MyOvertimeId, Short))
        End If

        ' Only the date part is stored, so the time of day from Now is dropped.
        Row!Ov_Date = DtpDate.Value.Date
        Row!Ov_Operation = TxtOccurrence.Text.Trim
        Row!Ov_Hours = NudHours.Value

        ' An edited row already belongs to the table and is changed in place, so only a new row is
        ' added.
        If Not MyEditMode Then AppDataSet.Overtimes.Rows.Add(Row)
        DialogResult = DialogResult.OK
    End Sub

End Class
