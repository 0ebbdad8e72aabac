' Tests that drive the worktime views and dialogs the way a user does, then check the helper
' functions those views use. StartWith writes a data file and starts FrmMain from it, Open selects
' a view, and Field reaches the designer controls. A dialog opened by PerformClick is modal, so
' the click does not return until it closes. WhenShown must therefore be set up before that click,
' and its handler fills in and closes the dialog from inside the modal loop. Most tests seed May
' 2025 through StartWithMay, so every total they assert can be worked out from its rows.
Imports System.Reflection

''' <summary>
''' Jobs 8 to 17: the worktime views and dialogs, driven as FrmMain joins them, on May 2025 with
''' working days, weekends, two public holidays, holidays, a half holiday and overtime; then the
''' rules they rest on.
''' </summary>
Public Class WorktimeTests
    ' May 2025 (seeded by StartWithMay): 17 working days (4 Fridays of 6.5 h, 13 days of 8 h, 12 May
    ' 10.5 h with 2.5 overtime), Saturday 17 May 4 h overtime, 1 and 29 May public holidays, 2 and
    ' 20 May holidays, 13 May a half holiday of 4 h.

    Private Shared Sub AddDay(D As Date, Typ As Short, Optional B As Short = 0, Optional E As Short = 0, Optional Brk As Single = 0,
                              Optional Hrs As Single = 0, Optional Over As Single = 0, Optional H025 As Single = 0, Optional H050 As Single = 0, Optional Note As String = "")
        ' Columns go by position: date, a zero, day type, begin and end as HHmm numbers, break,
        ' hours, overtime, 25 % hours, 50 % hours, two zeros, note. The day types used here are 0
        ' public holiday, 1 Saturday, 2 Sunday, 3 own holiday, 4 working day, 5 half holiday and 6
        ' holiday.
        T("WorkTime").Rows.Add(D, 0, Typ, B, E, Brk, Hrs, Over, H025, H050, 0, 0, Note)
    End Sub

    ''' <summary>Writes the data file with the user row and the given days, then starts the program on it.</summary>
    Private Shared Function StartWith(Seed As Action) As FrmMain
        ' ResetProgram clears AppDataSet and deletes the data file, so the user row and the seeded
        ' days are the only content.
        ResetProgram()
        ' The user row holds the 07:30–16:15 and 07:30–14:45 day times and a 0.75 h break. In the
        ' May data, 30 leave days less 2.5 taken gives the 27.5 remaining.
        T("User").Rows.Add(1, "Org", "P-5", "Helper Five", "1", "h5@mail.example", "X 5", "0730", "1615", "0730", "1445", 0.75D, 30D, 30D, 1)
        Seed()
        ' The seeded rows are written to the data file first. The in-memory set is then emptied,
        ' so FrmMain must load them from the file as it does at a real start.
        SaveAppDataset()
        AppDataSet.Clear()
        AppDataSet.AcceptChanges()
        ' TestApplication runs the program's own OnCreateMainForm, so the form is built with the
        ' same start-up steps as the real program.
        Dim Main As FrmMain = New TestApplication().CreateMainForm()
        Main.Show()
        Pump(200)
        Return Main
    End Function

    Private Shared Function StartWithMay() As FrmMain
        Return StartWith(
            Sub()
                ' Whit Monday lies in June, outside the seeded month, and only shows up where the
                ' whole year is read.
                T("PubHoliday").Rows.Add(#5/1/2025#, "Labour Day")
                T("PubHoliday").Rows.Add(#5/29/2025#, "Ascension Day")
                T("PubHoliday").Rows.Add(#6/9/2025#, "Whit Monday")
                ' The branch order matters: public holidays come before the Saturday overtime on
                ' the 17th, and both come before the plain weekend rule. The worked totals are 12
                ' days of 8 h, 4 Fridays of 6.5 h, then 10.5 + 4 + 4, giving 140.5 h.
                For Day As Integer = 1 To 31
                    Dim D As New Date(2025, 5, Day)
                    ' Find needs the date to be the table's primary key. The holiday's name
                    ' becomes the day's note, which Job13 later finds in the printed report.
                    If T("PubHoliday").Rows.Find(D) IsNot Nothing Then
                        AddDay(D, 0, Note:=T("PubHoliday").Rows.Find(D)("Ph_Name"))
                    ElseIf Day = 17 Then
                        ' 17 May is a Saturday of 08:00–12:00. All 4 h count as overtime at the 50
                        ' % rate.
                        AddDay(D, 1, 800, 1200, 0, 4, 4, 0, 4)
                    ElseIf D.DayOfWeek = DayOfWeek.Saturday OrElse D.DayOfWeek = DayOfWeek.Sunday Then
                        AddDay(D, CShort(If(D.DayOfWeek = DayOfWeek.Saturday, 1, 2)))
                    ElseIf Day = 2 OrElse Day = 20 Then
                        AddDay(D, 6)
                    ElseIf Day = 13 Then
                        AddDay(D, 5, 730, 1130, 0, 4)
                    ElseIf Day = 12 Then
                        ' Worked from 07:30 to 18:45 with a 0.75 h break, this day gives 10.5 h.
                        ' That is 2.5 h over the 8 h day, split into 2 h at 25 % and 0.5 h at 50
                        ' %.
                        AddDay(D, 4, 730, 1845, 0.75, 10.5, 2.5, 2, 0.5, "Release")
                    ElseIf D.DayOfWeek = DayOfWeek.Friday Then
                        AddDay(D, 4, 730, 1445, 0.75, 6.5)
                    Else
                        AddDay(D, 4, 730, 1615, 0.75, 8)
                    End If
                Next
            End Sub)
    End Function

    ''' <summary>Raises a control's protected OnClick or OnLeave, as a click on a check box or link, or leaving a box, does.</summary>
    Private Shared Sub Raise(C As Control, Name As String)
        ' OnClick and OnLeave are protected members of Control, so they are reached through
        ' reflection. This runs the same handlers as a real click or a focus change, without
        ' needing focus or a mouse.
        GetType(Control).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C, {EventArgs.Empty})
    End Sub

    Private Shared Sub Answer(Result As DialogResult)
        ' Setting DialogResult on a modal form closes it. The message box then returns Result to
        ' the code that showed it.
        WhenShown("MessageBoxForm", Sub(F) F.DialogResult = Result)
    End Sub

    Private Shared Function ReadSheet(Name As String) As String()
        ' The Excel export writes a CSV file named after the list's caption into the temp folder,
        ' and the tests read it back from there.
        Return File.ReadAllLines(Path.Combine(Path.GetTempPath(), Name & ".csv"))
    End Function

    Private Shared Function T(Name As String) As DataTable
        Return AppDataSet.Tables(Name)
    End Function

    Private Shared Function Row(D As Date) As DataRow
        ' Find returns Nothing when no row has that date, which is what Job11 checks after a
        ' delete.
        Return T("WorkTime").Rows.Find(D)
    End Function

    <Fact>
    Public Sub Job08_BrowseAMonthShowsItsListAndTotals()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            Dim V As UcWorktime = Main.MyWorktime
            Dim Grid As DataGridView = Field(Of DataGridView)(V, "DgvWorktime")
            ' The seeded data lies only in May 2025, so filtering on today leaves the grid empty
            ' as long as today falls outside that month.
            Field(Of ToolStripMenuItem)(V, "TsmiFilterToday").PerformClick()
            Pump()
            Assert.Equal(0, Grid.Rows.Count)
            ' SelectedIndex is zero-based, so 4 selects May.
            Field(Of ComboBox)(V, "CmbFilterYear").SelectedItem = 2025
            Field(Of ComboBox)(V, "CmbFilterMonth").SelectedIndex = 4
            Pump()
            Assert.Equal(31, Grid.Rows.Count)
            ' Column 2 holds the date, column 3 the short name of the day type (PHL for a public
            ' holiday), and column 14 the note. Row 11 is 12 May.
            Assert.Equal(#5/1/2025#, CDate(Grid.Rows(0).Cells(2).Value))
            Assert.Equal("PHL", Grid.Rows(0).Cells(3).FormattedValue)
            Assert.Equal("Release", Grid.Rows(11).Cells(14).Value)
            ' Month totals: hours, real hours (surcharges weighted), days per type, remaining leave.
            Assert.Equal(Format(140.5, "0.0000"), Field(Of Label)(V, "LabValueWorkingHours").Text)
            ' Surcharges are weighted into the real hours: 140.5 + 0.25 × 2 + 0.5 × 4.5 = 143.25.
            Assert.Equal(Format(143.25, "0.0000"), Field(Of Label)(V, "LabValueRealWorkingHours").Text)
            Assert.Equal(Format(6.5, "0.00"), Field(Of Label)(V, "LabValueOvertime").Text)
            ' Real overtime is 6.5 overtime hours plus the 2.75 surcharge hours.
            Assert.Equal(Format(9.25, "0.0000"), Field(Of Label)(V, "LabValueRealOvertime").Text)
            Assert.Equal("17", Field(Of Label)(V, "LabValueWorkingDays").Text)
            ' The full holidays on 2 and 20 May plus the half day on 13 May give 2.5. ToString
            ' uses the en-GB culture set by ResetProgram.
            Assert.Equal(2.5.ToString, Field(Of Label)(V, "LabValueHolidays").Text)
            Assert.Equal("2", Field(Of Label)(V, "LabValuePublicHolidays").Text)
            Assert.Equal(Format(2, "0.00"), Field(Of Label)(V, "LabValueHrs025").Text)
            Assert.Equal(Format(4.5, "0.00"), Field(Of Label)(V, "LabValueHrs050").Text)
            Assert.Equal(Format(27.5, "0.0"), Field(Of Label)(V, "LabValueRemainingHolidays").Text)
            Assert.True(Field(Of Control)(V, "WtbPrint").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Job09_RecordDaysWithSaveAndNewAndAnEndOf2400()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            Dim Refused As Boolean
            WhenShown("FrmEditWorktime",
                Sub(F)
                    ' The next day is Sunday 1 June; moving to Monday leaves no type to save with.
                    Assert.True(Field(Of CheckBox)(F, "ChbSunday").Checked)
                    ' The dialog proposes the day after the last entry, Sunday 1 June. Moving it
                    ' to Monday 2 June leaves no day type chosen, so saving must be refused with a
                    ' message box.
                    Field(Of DateTimePicker)(F, "DtpDate").Value = #6/2/2025#
                    WhenShown("MessageBoxForm", Sub(M)
                                                    Refused = True
                                                    M.DialogResult = DialogResult.OK
                                                End Sub)
                    ' The message box is answered by the watch set up just before, which also
                    ' records that the save was refused. The dialog stays open.
                    Field(Of Button)(F, "WtbSaveClose").PerformClick()
                    Field(Of CheckBox)(F, "ChbWorkingDay").Checked = True
                    Dim EndBox As ClTimebox = Field(Of ClTimebox)(F, "ClEnd")
                    ' Typed hours past 24 give 24:00; pasted text that is no time gives 00:00.
                    For Each Typed As String() In {({"2430", "24:00"}), ({"ab", "00:00"})}
                        ' Checks how ClTimebox normalises what the user types when the box is
                        ' left: 24:30 is capped at 24:00, and text that is no time becomes 00:00.
                        EndBox.Text = Typed(0)
                        Raise(EndBox, "OnLeave")
                        Assert.Equal(Typed(1), EndBox.Text)
                    Next
                    EndBox.TextTime = "1715"
                    Raise(EndBox, "OnLeave")
                    ' Save-and-new stores 2 June and moves on to 3 June in the same dialog.
                    Field(Of Button)(F, "WtbSaveNew").PerformClick()
                    Field(Of ClTimebox)(F, "ClFrom").TextTime = "1600"
                    ' An end of 2400 is accepted and stored as 2400, not turned into 0.
                    EndBox.TextTime = "2400"
                    Field(Of NumericUpDown)(F, "NudBreakTime").Value = 0
                    Field(Of Button)(F, "WtbSaveClose").PerformClick()
                End Sub)
            ' The watch registered above runs inside this click's modal loop. By the time
            ' PerformClick returns, both days have been saved.
            Field(Of Button)(Main.MyWorktime, "WtbNew").PerformClick()
            Pump()
            Assert.True(Refused)
            Assert.Equal(4S, Row(#6/2/2025#)("Wt_DayTyp"))
            ' 9 h fits 07:30 to 17:15 less the 0.75 h break. The hour past the 8 h day counts at
            ' the 25 % rate.
            Assert.Equal(9.0F, Row(#6/2/2025#)("Wt_Hours"))
            Assert.Equal(1.0F, Row(#6/2/2025#)("Wt_Hrs025"))
            ' 16:00 to 24:00 with no break gives 8 h.
            Assert.Equal(2400S, Row(#6/3/2025#)("Wt_End"))
            Assert.Equal(8.0F, Row(#6/3/2025#)("Wt_Hours"))
            ' The grid now shows just the two new June days.
            Assert.Equal(2, Field(Of DataGridView)(Main.MyWorktime, "DgvWorktime").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Job10_EditADay()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            Dim Grid As DataGridView = Field(Of DataGridView)(Main.MyWorktime, "DgvWorktime")
            ' Row 11 is 12 May. The edit button opens the day of the current cell.
            Grid.CurrentCell = Grid.Rows(11).Cells(2)
            WhenShown("FrmEditWorktime",
                Sub(F)
                    Dim EndBox As ClTimebox = Field(Of ClTimebox)(F, "ClEnd")
                    Assert.Equal("18:45", EndBox.Text)
                    ' Moving the end from 18:45 to 19:15 adds 0.5 h. Overtime goes from 2.5 to 3,
                    ' and the added half hour lands in the 50 % hours, which go from 0.5 to 1.
                    EndBox.TextTime = "1915"
                    Raise(EndBox, "OnLeave")
                    ' Each label of the details box draws its text (dark pixels inside its border).
                    For Each L As Label In Field(Of GroupBox)(F, "GbDetails").Controls
                        Dim Bmp As New Bitmap(L.Width, L.Height)
                        L.DrawToBitmap(Bmp, L.ClientRectangle)
                        ' The 2-pixel margin on each side keeps the label's border out of the
                        ' check. A pixel with brightness below 0.3 counts as drawn text.
                        Assert.True(Enumerable.Range(2, L.Width - 4).Any(Function(X) Enumerable.Range(2, L.Height - 4).Any(Function(Y) Bmp.GetPixel(X, Y).GetBrightness < 0.3)), L.Name)
                    Next
                    Field(Of Button)(F, "WtbSaveClose").PerformClick()
                End Sub)
            Field(Of Button)(Main.MyWorktime, "WtbEdit").PerformClick()
            Pump()
            Assert.Equal(3.0F, Row(#5/12/2025#)("Wt_OverHrs"))
            Assert.Equal(1.0F, Row(#5/12/2025#)("Wt_Hrs050"))
            ' The month's overtime is the new 3 h on 12 May plus 4 h on the 17th.
            Assert.Equal(Format(7, "0.00"), Field(Of Label)(Main.MyWorktime, "LabValueOvertime").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job11_DeleteADay()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            Dim Grid As DataGridView = Field(Of DataGridView)(Main.MyWorktime, "DgvWorktime")
            ' Row 19 is 20 May, a full holiday. Answer confirms the delete question before the
            ' click.
            Grid.CurrentCell = Grid.Rows(19).Cells(2)
            Answer(DialogResult.OK)
            Field(Of Button)(Main.MyWorktime, "WtbDelete").PerformClick()
            Pump()
            Assert.Null(Row(#5/20/2025#))
            ' The day is gone from both the table and the grid (31 to 30 rows), and the holidays
            ' total drops from 2.5 to 1.5.
            Assert.Equal(30, Grid.Rows.Count)
            Assert.Equal("1.5", Field(Of Label)(Main.MyWorktime, "LabValueHolidays").Text.Replace(",", "."))
            Assert.DoesNotContain("2025-05-20", File.ReadAllText(GetAppDatasetFile()))
        End Using
    End Sub

    <Fact>
    Public Sub Job12_SeriesInputFollowsDayTypePrecedence()
        ' The code proposes the day after the last entry, so the data ends yesterday.
        Dim Today As Date = Now.Date
        ' Any ten consecutive days hold a Saturday, a Sunday and at least four Monday-to-Thursday
        ' days, so Weekdays(0) and Weekdays(1) always exist.
        Dim Days As Date() = Enumerable.Range(0, 10).Select(Function(I) Today.AddDays(I)).ToArray()
        Dim Weekdays As Date() = Days.Where(Function(D) D.DayOfWeek >= DayOfWeek.Monday AndAlso D.DayOfWeek <= DayOfWeek.Thursday).ToArray()
        Using Main As FrmMain = StartWith(Sub()
                                               AddDay(Today.AddDays(-1), 6)
                                               T("PubHoliday").Rows.Add(Weekdays(0), "Holiday")
                                               ' A public holiday on a Saturday must still get type
                                               ' 0, and an own holiday on a Sunday must stay type
                                               ' 2. The precedence is public holiday, Saturday,
                                               ' Sunday, own holiday, then working day.
                                               T("PubHoliday").Rows.Add(Days.First(Function(D) D.DayOfWeek = DayOfWeek.Saturday), "Saturday holiday")
                                               T("OwnHolidays").Rows.Add(Weekdays(1), "Own")
                                               T("OwnHolidays").Rows.Add(Days.First(Function(D) D.DayOfWeek = DayOfWeek.Sunday), "Own Sunday")
                                           End Sub)
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            WhenShown("FrmSerialInput",
                Sub(F)
                    ' The start of the series is proposed as the day after the last entry,
                    ' yesterday's holiday. Apply stays disabled until the period has been checked.
                    Assert.Equal(Today.ToShortDateString, Field(Of Label)(F, "LabValueFrom").Text)
                    Assert.False(Field(Of Control)(F, "WtbApply").Enabled)
                    Field(Of MonthCalendar)(F, "McSerieDate").SetSelectionRange(Days.First, Days.Last)
                    Raise(Field(Of Control)(F, "LlCheckPeriod"), "OnClick")
                    Field(Of CheckBox)(F, "ChbWorkingDay").Checked = True
                    Field(Of Button)(F, "WtbApply").PerformClick()
                End Sub)
            ' The watch above fills the series input during this modal click.
            Field(Of Button)(Main.MyWorktime, "WtbSerialEnter").PerformClick()
            Pump()
            For Each D As Date In Days
                Dim Expected As Short
                If T("PubHoliday").Rows.Find(D) IsNot Nothing Then
                    Expected = 0
                ElseIf D.DayOfWeek = DayOfWeek.Saturday Then
                    Expected = 1
                ElseIf D.DayOfWeek = DayOfWeek.Sunday Then
                    Expected = 2
                ElseIf T("OwnHolidays").Rows.Find(D) IsNot Nothing Then
                    Expected = 3
                Else
                    Expected = 4
                    ' Working days get the user's day length: 6.5 h on Fridays and 8 h on other
                    ' days.
                    Assert.Equal(If(D.DayOfWeek = DayOfWeek.Friday, 6.5F, 8.0F), Row(D)("Wt_Hours"))
                End If
                Assert.Equal(Expected, Row(D)("Wt_DayTyp"))
            Next
            ' An own holiday's name is copied into the day's note.
            Assert.Equal("Own", Row(Weekdays(1))("Wt_Note"))
        End Using
    End Sub

    <Fact>
    Public Sub Job13_PreviewAndPrintTheMonthReport()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.Worktime)
            Dim Previewed As Boolean
            WhenShown("PrintPreviewDialog", Sub(F)
                                                ' This waits inside the handler so the preview can
                                                ' finish rendering before the document is printed a
                                                ' second time into a PreviewPrintController.
                                                Pump(1500)
                                                ' The page as previewed has the signature line 20 above the frame's bottom (827).
                                                Dim Pages As New Printing.PreviewPrintController
                                                CType(F, PrintPreviewDialog).Document.PrintController = Pages
                                                CType(F, PrintPreviewDialog).Document.Print()
                                                Dim Page As Bitmap = CType(Pages.GetPreviewPageInfo()(0).Image, Bitmap)
                                                ' The comment above puts the signature line at y
                                                ' 807. Rows 800–814 at x 780 are searched for a dark
                                                ' pixel, which allows a few pixels of shift.
                                                Previewed = Enumerable.Range(800, 15).Any(Function(Y) Page.GetPixel(780, Y).GetBrightness() < 0.5)
                                                F.Close()
                                            End Sub)
            Field(Of Button)(Main.MyWorktime, "WtbPreview").PerformClick()
            ' The preview dialog is modal and the handler closes it, so Previewed is already set
            ' when PerformClick returns.
            Assert.True(Previewed)

            Dim Folder As String = "/root/PDF"
            ' The one-second margin lets a PDF written just after the click still count as new.
            Dim Since As Date = Now.AddSeconds(-1)
            Field(Of Button)(Main.MyWorktime, "WtbPrint").PerformClick()
            Dim Printed As FileInfo = Nothing
            For I As Integer = 1 To 100
                ' Polls for up to 100 × 200 ms. Only a non-empty PDF newer than Since counts as
                ' the printout.
                If Directory.Exists(Folder) Then Printed = New DirectoryInfo(Folder).GetFiles("*.pdf").Where(Function(P) P.LastWriteTime >= Since AndAlso P.Length > 0).FirstOrDefault()
                If Printed IsNot Nothing Then Exit For
                Pump(200)
            Next
            Assert.NotNull(Printed)
            Pump(500)
            ' pdftotext with "-" as output writes the text to standard output, where the user's
            ' name and a holiday note must appear.
            Using P As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & Printed.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim Text As String = P.StandardOutput.ReadToEnd()
                Assert.Contains("Helper Five", Text)
                Assert.Contains("Labour Day", Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Job14_MyHolidaysListAndExcelExport()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.MyHolidays)
            Dim Grid As DataGridView = Field(Of DataGridView)(Main.MyHolidaysList, "DgvHolidaysList")
            ' The list has 4 rows, and its running balance goes 30, 29 (2 May), 28.5 (13 May),
            ' 27.5 (20 May).
            Assert.Equal(4, Grid.Rows.Count)
            Assert.Equal(MyDayTypNamesLong(5), Grid.Rows(2).Cells(3).Value)
            Assert.Equal(27.5F, CSng(Grid.Rows(3).Cells(5).Value))
            Field(Of Button)(Main.MyHolidaysList, "WtbExcel").PerformClick()
            Dim Sheet As String() = ReadSheet(Worktime_3.My.Resources.Language.App_Holidays)
            Assert.Equal(5, Sheet.Length)
            ' Export columns are date, type name, days taken and remaining leave. Sheet(0) is the
            ' header.
            Assert.Equal("2025-05-13," & MyDayTypNamesLong(5) & ",-0.5,28.5", Sheet(3))
            Assert.Equal("2025-05-20," & MyDayTypNamesLong(6) & ",-1,27.5", Sheet(4))
        End Using
    End Sub

    <Fact>
    Public Sub Job15_OvertimeAccountBalanceEntriesAndExport()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.OvertimeAccount)
            Dim V As UcOvertimeAccount = Main.MyOvertimeAccount
            Dim Grid As DataGridView = Field(Of DataGridView)(V, "DgvOvertimeAccount")
            Dim Total As Label = Field(Of Label)(V, "LabTotalHrsValue")
            Answer(DialogResult.OK)
            ' Turning the account on asks for confirmation. It then collects the days that have
            ' overtime, 12 May with 2.5 h and 17 May with 4 h, so 6.5 h in total.
            Raise(Field(Of CheckBox)(V, "ChbUseOvertimeAccount"), "OnClick")
            Pump()
            Assert.True(Worktime_3.My.Settings.UseOvertimeAccount)
            Assert.Equal("2", Field(Of Label)(V, "LabRecordsValue").Text)
            Assert.Equal(Format(6.5, "0.00"), Total.Text)

            WhenShown("FrmEditOvertimeAccount", Sub(F)
                                                    Field(Of DateTimePicker)(F, "DtpDate").Value = #6/1/2025#
                                                    Field(Of TextBox)(F, "TxtOccurrence").Text = "Paid out"
                                                    ' A negative entry takes hours out, so 6.5 − 3
                                                    ' leaves 3.5.
                                                    Field(Of NumericUpDown)(F, "NudHours").Value = -3D
                                                    Field(Of Button)(F, "WtbApply").PerformClick()
                                                End Sub)
            Field(Of Button)(V, "WtbNew").PerformClick()
            Pump()
            Assert.Equal(Format(3.5, "0.00"), Total.Text)
            ' ColHave is the running balance after each row. Row 2 is the new June entry.
            Assert.Equal(3.5F, CSng(Grid.Rows(2).Cells("ColHave").Value))

            ' The edit button works on the selected row, so the June entry must be selected before
            ' the click.
            Grid.Rows(2).Selected = True
            WhenShown("FrmEditOvertimeAccount", Sub(F)
                                                    Field(Of NumericUpDown)(F, "NudHours").Value = -4D
                                                    Field(Of Button)(F, "WtbApply").PerformClick()
                                                End Sub)
            Field(Of Button)(V, "WtbEdit").PerformClick()
            Pump()
            Assert.Equal(Format(2.5, "0.00"), Total.Text)

            Field(Of Button)(V, "WtbExcel").PerformClick()
            Dim Sheet As String() = ReadSheet(Worktime_3.My.Resources.Language.App_OvertimeList)
            ' Columns are date, occurrence, hours and running balance. 17 May has no note, so its
            ' occurrence is empty.
            Assert.Equal({"2025-05-12,Release,2.5,2.5", "2025-05-17,,4,6.5", "2025-06-01,Paid out,-4,2.5"}, Sheet.Skip(1).ToArray())

            Grid.Rows(2).Selected = True
            Answer(DialogResult.OK)
            Field(Of Button)(V, "WtbDelete").PerformClick()
            Pump()
            Assert.Equal(Format(6.5, "0.00"), Total.Text)

            Answer(DialogResult.OK)
            ' Turning the account off again, after confirming, empties its grid.
            Raise(Field(Of CheckBox)(V, "ChbUseOvertimeAccount"), "OnClick")
            Pump()
            Assert.False(Worktime_3.My.Settings.UseOvertimeAccount)
            Assert.Equal(0, Grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Job16_PublicHolidaysWithBridgeDaysAndOwnHolidays()
        Using Main As FrmMain = StartWith(Sub()
                                               T("User").Rows(0)("User_State") = 2
                                               T("PubHoliday").Rows.Add(#5/1/2025#, "Labour Day")       ' Thursday: Friday 2 May
                                               T("PubHoliday").Rows.Add(#12/25/2025#, "Christmas Day")  ' Thursday, but Friday is a holiday
                                               T("PubHoliday").Rows.Add(#12/26/2025#, "Boxing Day")
                                               T("PubHoliday").Rows.Add(#10/14/2025#, "Test Tuesday")   ' Tuesday: Monday 13 October
                                               T("PubHoliday").Rows.Add(#6/9/2025#, "Whit Monday")      ' Monday: none
                                               T("OwnHolidays").Rows.Add(#6/5/2025#, "Company day")
                                               T("OwnHolidays").Rows.Add(#8/1/2025#, "Summer party")
                                           End Sub)
            Open(Main, NavigationEventArgs.EventResult.PublicHolidays)
            Dim V As UcPublicHolidays = Main.MyPublicHolidays
            ' The state shown comes from the User_State value 2 set in the seed.
            Assert.Equal(MyFederalStates(2), Field(Of Label)(V, "LabStateValue").Text)
            Dim Holidays As DataGridView = Field(Of DataGridView)(V, "DgvPublicHolidays")
            Assert.Equal(5, Holidays.Rows.Count)
            Assert.Equal("Labour Day", Holidays.Rows(0).Cells(2).Value)
            Dim Bridges As String() = Field(Of Panel)(V, "PanBridgeDays").Controls.Cast(Of Control).Select(Function(L) L.Text).ToArray()
            ' A bridge day is offered for a Thursday holiday (the Friday after) and for a Tuesday
            ' holiday (the Monday before). Christmas gets none because its Friday is already a
            ' holiday, and a Monday holiday gets none. The date in brackets is written as
            ' day.month.
            Assert.Equal({#5/2/2025#.ToLongDateString & " (1.5. Labour Day)", #10/13/2025#.ToLongDateString & " (14.10. Test Tuesday)"}, Bridges)

            ' An own holiday typed into the grid's new row: a text that is no date is refused with a
            ' message, then date, name and on to another row. It is added once and kept at exit.
            Dim Own As DataGridView = Field(Of DataGridView)(V, "DgvOwnHolidays")
            Own.CurrentCell = Own.Rows(Own.NewRowIndex).Cells(1)
            Own.BeginEdit(True)
            Own.EditingControl.Text = "31/02/2026"
            Dim Refused As Boolean
            Using Watch As Timer = WhenShown("MessageBoxForm", Sub(M)
                                                                   Refused = True
                                                                   M.DialogResult = DialogResult.OK
                                                               End Sub)
                ' The message box appears while EndEdit validates the text. Disposing the timer
                ' straight after stops the watch from answering any later message box.
                Own.EndEdit()
            End Using
            Assert.True(Refused)
            Own.EditingControl.Text = "12/06/2025"
            Own.EndEdit()
            Pump()
            ' After the date is accepted, the current cell moves to the name column of row 1. That
            ' fits the grid showing 5 June, 12 June and 1 August in date order.
            Assert.Equal(New Point(2, 1), Own.CurrentCellAddress)
            Own.BeginEdit(True)
            Own.EditingControl.Text = "Team day"
            ' Moving to another row commits the new row with its name.
            Own.CurrentCell = Own.Rows(0).Cells(2)
            ' The grid has three own holidays plus the grid's empty new row.
            Assert.Equal(4, Own.Rows.Count)
            ' Closing the main form must write the own holidays to the data file. Reloading it
            ' proves the new row was saved once.
            Main.Close()
            AppDataSet.Clear()
            LoadAppDataset()
            Assert.Equal({"05/06/2025 Company day", "01/08/2025 Summer party", "12/06/2025 Team day"}, AppDataSet.OwnHolidays.Select(Function(R) R.Oh_Date.ToShortDateString & " " & R.Oh_Name).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Job17_WorktimeAnalysisChartsForTheYear()
        Using Main As FrmMain = StartWithMay()
            Open(Main, NavigationEventArgs.EventResult.WorktimeAnalysis)
            Dim Monthly As DataVisualization.Charting.Chart = Field(Of DataVisualization.Charting.Chart)(Main.MyWtAnalisis, "ChtAnalysisMonthly")
            Dim Yearly As DataVisualization.Charting.Chart = Field(Of DataVisualization.Charting.Chart)(Main.MyWtAnalisis, "ChtAnalysisYear")
            Assert.EndsWith("2025", Monthly.Titles(0).Text)
            Assert.Equal(MonthName(5, True), Monthly.Series(0).Points(0).AxisLabel)
            ' Series 0 to 4 show hours without overtime (140.5 − 6.5 = 134), overtime, surcharge
            ' hours (0.5 + 2.25), total hours and weighted hours for May.
            Assert.Equal({134.0, 6.5, 2.75, 140.5, 143.25}, Enumerable.Range(0, 5).Select(Function(S) Monthly.Series(S).Points(0).YValues(0)).ToArray())
            ' The year chart's first series holds one point each for hours without overtime,
            ' overtime and surcharge hours. May is the only month with data, so the values equal
            ' May's.
            Assert.Equal({134.0, 6.5, 2.75}, Yearly.Series(0).Points.Select(Function(P) P.YValues(0)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TimeDiffAndGetTimeString()
        ' 8:00 to 16:30 is 8.5 h, less the 0.5 h break.
        Assert.Equal(8.0, TimeDiff(#8:00:00 AM#, #4:30:00 PM#, 0.5))
        ' An end before the begin gives a negative result and does not wrap past midnight.
        Assert.Equal(-2.0, TimeDiff(#10:00:00 AM#, #8:00:00 AM#, 0))
        Assert.Equal("09:30", GetTimeString(930))
        Assert.Equal("00:00", GetTimeString(0))
        Assert.Equal("24:00", GetTimeString(2400))
    End Sub

    <Fact>
    Public Sub ClTimeboxFormatTime()
        Using Box As New ClTimebox
            ' An empty box gives 00:00, a lone hour gets :00, and hours past 24 are capped at
            ' 24:00. Minutes above 59 are dropped to 00, as in 975 → 09:00 and 1875 → 18:00.
            For Each Pair As String() In {({"", "00:00"}), ({"7", "07:00"}), ({"25", "24:00"}), ({"930", "09:30"}), ({"975", "09:00"}),
                                          ({"1875", "18:00"}), ({"2575", "24:00"}), ({"24:00", "24:00"}), ({"ab:cd", "00:00"})}
                Box.TextTime = Pair(0)
                Assert.Equal(Pair(1), Box.Text)
            Next
            ' TextTime reads back the digits without the colon.
            Box.Text = "08:30"
            Assert.Equal("0830", Box.TextTime)
        End Using
    End Sub

    <Fact>
    Public Sub GetRemainingHolidaysAddsLeavePerYearAndSubtractsHolidays()
        ResetProgram()
        ' No main form is started here. The user row and the days go straight into AppDataSet for
        ' GetRemainingHolidays to read.
        T("User").Rows.Add(1, "", "", "", "", "", "", "0730", "1615", "0730", "1445", 0.75D, 30D, 5D, 0)
        AddDay(#12/1/2023#, 6)
        AddDay(#3/3/2025#, 5)
        AddDay(#3/4/2025#, 6)
        AddDay(#3/5/2025#, 4)
        ' The shown numbers fit 5 days at the start less the holiday on 1 December 2023, giving 4.
        Assert.Equal(4.0F, GetRemainingHolidays(12, 2023))
        ' Two more years of 30 days each are added, 4 + 30 + 30 = 64. The March days do not count
        ' yet.
        Assert.Equal(64.0F, GetRemainingHolidays(2, 2025))
        ' The half holiday on 3 March and the full holiday on 4 March take off 1.5. The working
        ' day on 5 March takes off nothing.
        Assert.Equal(62.5F, GetRemainingHolidays(3, 2025))
    End Sub
End Class
