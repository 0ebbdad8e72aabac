' Dialog that fills a chosen date range with generated worktime rows of one selected day type.
' Load captions the controls and limits the calendar to the span from the day after the last
' recorded worktime date to three months after it. Any change of range resets the check indicator
' and disables Apply, so the period check must succeed before rows can be generated. Apply reads
' the range back from the value labels, builds one WorkTime row per day and raises
' AddedWorktimeRow for each. The checkboxes share MyDayTypId, which Apply writes into rows for
' ordinary weekdays.
Imports System.Data
Imports Wt3_Button

Public Class FrmSerialInput
    Private MyText As String
    ''' <summary>
    ''' -1 means no day type chosen, and Apply refuses to run with it; the checkboxes store 4, 6, 7,
    ''' 8 or 10. Unchecking a box leaves the last value in place.
    ''' </summary>
    Private MyDayTypId As Integer
    ''' <summary>
    ''' Raised once per generated day, before that day's row is added to the WorkTime table.
    ''' </summary>
    Public Event AddedWorktimeRow(D As Date)

    Private Sub FrmSerialInput_Load(sender As Object, e As EventArgs) Handles Me.Load
        MyDayTypId = -1
        MyText = My.Application.Info.Title
        MyText += " <" + My.Resources.Language.But_SerialEnter + ">"
        Text = MyText

        LabSerieFrom.Text = My.Resources.Language.App_SeriesFrom + ":"
        LabSerieUntil.Text = My.Resources.Language.App_SeriesUntil + ":"
        LabPeriod.Text = My.Resources.Language.App_PeriodDays + ":"
        LabNote.Text = My.Resources.Language.App_Note + ":"

        WtbCancel.Text = My.Resources.Language.But_Cancel
        WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow
        WtbApply.Text = My.Resources.Language.But_Apply
        WtbApply.ToolTipText = My.Resources.Language.ToolTip_ProcessInput

        LlCheckPeriod.Text = My.Resources.Language.But_CheckPeriod

        ChbWorkingDay.Text = My.Resources.Language.App_WorkingDay
        ChbOneDayHoliday.Text = My.Resources.Language.App_OneDayHoliday
        ChbSpecialLeave.Text = My.Resources.Language.App_SpecialLeave
        ChbSick.Text = My.Resources.Language.App_Sick
        ChbShortTimeWork.Text = My.Resources.Language.App_ShortTimeWork

        ' The selection starts on the day after the last recorded worktime date; if that date is a
        ' Friday, the default series starts on Saturday.
        McSerieDate.SelectionStart = DateAdd(DateInterval.Day, 1, GetLastWorktimeDate())
        McSerieDate.SelectionEnd = DateAdd(DateInterval.Day, 1, GetLastWorktimeDate())

        ' MinDate is the day after the last recorded date, and MaxDate is three months after that
        ' date.
        McSerieDate.MinDate = DateAdd(DateInterval.Day, 1, GetLastWorktimeDate())
        McSerieDate.MaxDate = DateAdd(DateInterval.Month, 3, GetLastWorktimeDate())
        ' A selection equal to the calendar's current one raises no DateChanged, so fill the labels here.
        McSerieDate_DateChanged(McSerieDate, New DateRangeEventArgs(McSerieDate.SelectionStart, McSerieDate.SelectionEnd))
    End Sub

    Private Sub FrmSerialInput_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using myPen As New Pen(SystemColors.AppWorkspace, 2)
            Dim g As Graphics = e.Graphics
            ' Separator lines are drawn at fixed pixel positions; the first runs from x=18 to the
            ' form width minus 36.
            g.DrawLine(myPen, 18, 188, Me.Width - 36, 188)
            g.DrawLine(myPen, 18, 285, 354, 285)
        End Using
    End Sub

    ''' <summary>
    ''' The labels filled here are the only source of the range for the check and for Apply, so
    ''' every change disables Apply until the check is run again.
    ''' </summary>
    Private Sub McSerieDate_DateChanged(sender As Object, e As DateRangeEventArgs) Handles McSerieDate.DateChanged
        LabValueFrom.Text = e.Start.ToShortDateString
        LabValueUntil.Text = e.End.ToShortDateString

        PicCheckPeriod.Image = My.Resources.back32
        TtSerialInput.SetToolTip(PicCheckPeriod, My.Resources.Language.ToolTip_PeriodNotChecked)

        ' The count includes both ends: Monday to Friday gives DateDiff 4, plus 1, which is 5.
        LabValuePeriod.Text = (DateDiff(DateInterval.Day, e.Start, e.End) + 1).ToString
        WtbApply.Enabled = False
    End Sub

    ''' <summary>
    ''' The five checkboxes act as one exclusive group. Unchecking the others fires their handlers,
    ''' but those do nothing because their Checked is False.
    ''' </summary>
    Private Sub ChbWorkingDay_CheckedChanged(sender As Object, e As EventArgs) Handles ChbWorkingDay.CheckedChanged
        If ChbWorkingDay.Checked Then
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbShortTimeWork.Checked = False
            MyDayTypId = 4
        End If
    End Sub

    Private Sub ChbOneDayHoliday_CheckedChanged(sender As Object, e As EventArgs) Handles ChbOneDayHoliday.CheckedChanged
        If ChbOneDayHoliday.Checked Then
            ChbWorkingDay.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbShortTimeWork.Checked = False
            MyDayTypId = 6
        End If
    End Sub

    Private Sub ChbSpecialLeave_CheckedChanged(sender As Object, e As EventArgs) Handles ChbSpecialLeave.CheckedChanged
        If ChbSpecialLeave.Checked Then
            ChbWorkingDay.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSick.Checked = False
            ChbShortTimeWork.Checked = False
            MyDayTypId = 7
        End If
    End Sub

    Private Sub ChbSick_CheckedChanged(sender As Object, e As EventArgs) Handles ChbSick.CheckedChanged
        If ChbSick.Checked Then
            ChbWorkingDay.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbShortTimeWork.Checked = False
            MyDayTypId = 8
        End If
    End Sub

    Private Sub ChbShortTimeWork_CheckedChanged(sender As Object, e As EventArgs) Handles ChbShortTimeWork.CheckedChanged
        If ChbShortTimeWork.Checked Then
            ChbWorkingDay.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            MyDayTypId = 10
        End If
    End Sub

    Private Sub TxtNote_Enter(sender As Object, e As EventArgs) Handles TxtNote.Enter
        ' The suggestion list is rebuilt each time the note box gets focus, so notes added since
        ' the last visit are offered.
        TxtNote.AutoCompleteCustomSource = GetNoteStringCollection()
    End Sub

    Private Sub WtbApply_Click(sender As Object, e As EventArgs) Handles WtbApply.Click
        Dim DateStart, DateEnd, MyDate As Date
        Dim MyWorktimeRow, MyUserRow As DataRow
        Dim MyHolidayRecord, MyOwnHolidayRecord As DataRow
        Dim MyBegin, MyEnd As Date
        Dim MyBreak As Single

        ' Without a day type, ordinary weekdays would get Wt_DayTyp -1.
        If MyDayTypId = -1 Then
            MessageBox.Show(My.Resources.Language.Msg_NoDayTtypeSelection_, My.Application.Info.Title,
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The labels were filled with ToShortDateString, and CDate parses them in the same current
        ' culture.
        DateStart = CDate(LabValueFrom.Text)
        DateEnd = CDate(LabValueUntil.Text)
        MyDate = DateStart
        ' The first user row supplies the default start, end and break values for working days.
        MyUserRow = AppDataSet.User.Rows(0)
        ' Both stay disabled after the run, because the dialog then closes with OK.
        WtbApply.Enabled = False
        LlCheckPeriod.Enabled = False

        'Einträge in der DataTable Worktime anlegen und eintragen
        While MyDate <= DateEnd
            ' Day types are chosen in this order: public holiday, Saturday, Sunday, own holiday,
            ' then the selected type. An own holiday on a weekend is therefore stored as a weekend
            ' day.
            MyHolidayRecord = AppDataSet.PubHoliday.FindByPh_Date(MyDate)
            MyOwnHolidayRecord = AppDataSet.OwnHolidays.FindByOh_Date(MyDate)
            MyWorktimeRow = AppDataSet.WorkTime.NewRow
            MyWorktimeRow.BeginEdit()
            MyWorktimeRow("Wt_Date") = MyDate
            ' Weeks start on Monday, and week 1 is the first week with at least four days in the
            ' new year.
            MyWorktimeRow("Wt_KW") = DatePart(DateInterval.WeekOfYear, MyDate, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays).ToString

            If MyHolidayRecord IsNot Nothing Then
                MyWorktimeRow("Wt_DayTyp") = 0
                MyWorktimeRow("Wt_Begin") = 0
                MyWorktimeRow("Wt_End") = 0
                MyWorktimeRow("Wt_Break") = 0
                MyWorktimeRow("Wt_Hours") = 0
                MyWorktimeRow("Wt_Note") = MyHolidayRecord("Ph_Name")
            Else
                If MyDate.DayOfWeek = DayOfWeek.Saturday Then
                    MyWorktimeRow("Wt_DayTyp") = 1
                    MyWorktimeRow("Wt_Begin") = 0
                    MyWorktimeRow("Wt_End") = 0
                    MyWorktimeRow("Wt_Break") = 0
                    MyWorktimeRow("Wt_Hours") = 0
                    MyWorktimeRow("Wt_Note") = ""
                ElseIf MyDate.DayOfWeek = DayOfWeek.Sunday Then
                    MyWorktimeRow("Wt_DayTyp") = 2
                    MyWorktimeRow("Wt_Begin") = 0
                    MyWorktimeRow("Wt_End") = 0
                    MyWorktimeRow("Wt_Break") = 0
                    MyWorktimeRow("Wt_Hours") = 0
                    MyWorktimeRow("Wt_Note") = ""
                ElseIf MyOwnHolidayRecord IsNot Nothing Then
                    MyWorktimeRow("Wt_DayTyp") = 3
                    MyWorktimeRow("Wt_Begin") = 0
                    MyWorktimeRow("Wt_End") = 0
                    MyWorktimeRow("Wt_Break") = 0
                    MyWorktimeRow("Wt_Hours") = 0
                    MyWorktimeRow("Wt_Note") = MyOwnHolidayRecord("Oh_Name")
                Else
                    ' Only ordinary weekdays that are not holidays get the user's chosen type and
                    ' note.
                    MyWorktimeRow("Wt_DayTyp") = MyDayTypId
                    ' Type 4 takes the user's default times. Friday has its own start and end
                    ' columns.
                    Select Case MyDayTypId
                        Case 4
                            If MyDate.DayOfWeek = DayOfWeek.Friday Then
                                MyWorktimeRow("Wt_Begin") = MyUserRow("User_WorkStartF")
                                MyWorktimeRow("Wt_End") = MyUserRow("User_WorkEndF")
                            Else
                                MyWorktimeRow("Wt_Begin") = MyUserRow("User_WorkStart")
                                MyWorktimeRow("Wt_End") = MyUserRow("User_WorkEnd")
                            End If

                            MyWorktimeRow("Wt_Break") = MyUserRow("User_BreakTime")
                            ' Stored begin and end are integers; GetTimeString turns them into
                            ' time text, CDate parses it, and TimeDiff subtracts the break to give
                            ' the hours.
                            MyBegin = CDate(GetTimeString(CInt(MyWorktimeRow("Wt_Begin"))))
                            MyEnd = CDate(GetTimeString(CInt(MyWorktimeRow("Wt_End"))))
                            MyBreak = CSng(MyWorktimeRow("Wt_Break"))
                            MyWorktimeRow("Wt_Hours") = TimeDiff(MyBegin, MyEnd, MyBreak)
                        ' Non-working types get zero times and hours.
                        Case 6, 7, 8, 10
                            MyWorktimeRow("Wt_Begin") = 0
                            MyWorktimeRow("Wt_End") = 0
                            MyWorktimeRow("Wt_Break") = 0
                            MyWorktimeRow("Wt_Hours") = 0
                    End Select
                    ' Holidays get their names as the note and weekends get an empty note, so the
                    ' typed note lands only on days of the chosen type.
                    MyWorktimeRow("Wt_Note") = Trim(TxtNote.Text)
                End If
            End If

            ' Overtime and surcharge hour columns always start at zero for generated rows.
            MyWorktimeRow("Wt_OverHrs") = 0
            MyWorktimeRow("Wt_Hrs025") = 0
            MyWorktimeRow("Wt_Hrs050") = 0
            MyWorktimeRow("Wt_Hrs100") = 0
            MyWorktimeRow("Wt_Hrs200") = 0
            MyWorktimeRow.EndEdit()
            ' The event fires before Rows.Add, so a handler that looks up this date in WorkTime
            ' does not find it yet.
            RaiseEvent AddedWorktimeRow(MyDate)
            AppDataSet.WorkTime.Rows.Add(MyWorktimeRow)
            ' DoEvents lets the UI redraw between rows, and the 350 ms sleep paces the loop; a
            ' 30-day range takes about 10.5 seconds.
            Application.DoEvents()
            MyDate = DateAdd(DateInterval.Day, 1, MyDate)
            System.Threading.Thread.Sleep(350)
        End While

        ' Setting DialogResult closes the dialog when it is shown modally, and the caller sees OK.
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The whole range is scanned for existing WorkTime rows. Apply is enabled only if none are
    ''' found, so generated rows never collide with recorded dates.
    ''' </summary>
    Private Sub LlCheckPeriod_Click(sender As Object, e As EventArgs) Handles LlCheckPeriod.Click
        Dim DateStart, DateEnd, MyDate As Date

        DateStart = CDate(LabValueFrom.Text)
        DateEnd = CDate(LabValueUntil.Text)
        MyDate = DateStart

        'Sind für den Arbeitszeitraum bereits Arbeitstage eingetragen?
        While MyDate <= DateEnd
            ' The scan stops at the first date that is already recorded, names it in the warning
            ' and keeps Apply disabled.
            If AppDataSet.WorkTime.FindByWt_Date(MyDate) IsNot Nothing Then
                MessageBox.Show(String.Format(My.Resources.Language.Msg_WorkdayEntryFound, MyDate),
                    My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                WtbApply.Enabled = False
                PicCheckPeriod.Image = My.Resources.back32
                TtSerialInput.SetToolTip(PicCheckPeriod, My.Resources.Language.ToolTip_PeriodNotChecked)
                Exit Sub
            End If

            MyDate = DateAdd(DateInterval.Day, 1, MyDate)
        End While

        ' This point is reached only when every day in the range is free.
        PicCheckPeriod.Image = My.Resources.forth32
        TtSerialInput.SetToolTip(PicCheckPeriod, My.Resources.Language.ToolTip_PeriodReleased)
        WtbApply.Enabled = True
    End Sub
End Class
