' Shows one calendar month of work time records from AppDataSet.WorkTime in a read-only grid, with
' totals below it and toolbar and context menu commands. OnLoad creates the sorted BindingSource
' and assigns it to the grid, which raises DataSourceChanged and builds the sixteen columns; it
' then fills the month and year combos, and their SelectedIndexChanged handlers filter the
' BindingSource to that month. Each list change raises ListChanged, which enables or disables the
' commands and recalculates the totals in ShowDetails. The dialogs opened by New and Serial Enter
' raise AddedWorktimeRow, and SetDateFilter then moves the filter to the month of the new record.
' The column indices fixed in DataSourceChanged are reused by the formatting, tooltip, delete and
' today handlers.
Imports System.ComponentModel

Public Class UcWorktime
    ''' <summary>Holds the selected printer name</summary>
    Private MyPrinterName As String
    ''' <summary>Used to select the first row of the DgvWorktime after new rows are added</summary>
    Private UseDgvRowsAdded As Boolean
    ''' <summary>
    ''' Declared WithEvents so the ListChanged handler can be attached with Handles. It is created
    ''' in OnLoad, so it is Nothing until the control has loaded.
    ''' </summary>
    Friend WithEvents BsWorktime As BindingSource

#Region "Routines"
    ''' <summary>Select first row in worktime table</summary>
    Private Sub SelectFirstRow()
        ' Without this check, an empty month would have no row 0 to scroll to or select.
        If DgvWorktime.Rows.Count > 0 Then
            DgvWorktime.FirstDisplayedScrollingRowIndex = 0
            DgvWorktime.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>After changing a record, go to that record</summary>
    ''' <param name="D">Date of the worktime record</param>
    Private Sub SetDateFilter(ByVal D As Date)
        Dim FilterMonth As Integer
        Dim FilterYear As Integer

        ' The flag stays set until a DgvWorktime_RowsAdded event uses it. That event selects the
        ' first row added after the filter change below.
        UseDgvRowsAdded = True

        ' SelectedIndex is zero based while Date.Month starts at 1. For a date of 15 March the
        ' index is 2, which is the third month name.
        FilterMonth = D.Month - 1
        FilterYear = D.Year
        If Not CmbFilterMonth.SelectedIndex.Equals(FilterMonth) Then
            CmbFilterMonth.SelectedIndex = FilterMonth
        End If
        ' The year is looked up by its text. If the record's year is not in the list (FindString
        ' returns -1), the year selection is left unchanged and only the month may move.
        If Not CmbFilterYear.FindString(FilterYear.ToString).Equals(-1) Then
            If Not CmbFilterYear.SelectedIndex.Equals(CmbFilterYear.FindString(FilterYear.ToString)) Then
                CmbFilterYear.SelectedIndex = CmbFilterYear.FindString(FilterYear.ToString)
            End If
        End If
    End Sub

    ''' <summary>Fill the labels below the list</summary>
    Public Sub ShowDetails()
        Dim SumHoliday As Single
        Dim SumHrs100 As Single
        Dim SumHrs200 As Single
        Dim SumHrs025 As Single
        Dim SumHrs050 As Single
        Dim SumOvertimeWorth As Single
        Dim SumHoursWorth As Single
        Dim SumOvertime As Double
        Dim SumHoursReal As Single
        Dim SumWorkdays As Integer
        Dim SumPublicHoliday As Integer
        Dim SumOwnHoliday As Integer
        Dim SumSick As Integer
        Dim SumShortTimeWorkDays As Integer

        ' Print is enabled only when the filtered month holds at least one record per calendar
        ' day. For example, April has 30 days: with 29 records 30 - 29 = 1 and Print stays
        ' disabled, while with 30 records the result is 0 and Print is enabled.
        ' CInt(CmbFilterYear.Text) needs a year to be selected.
        If DateTime.DaysInMonth(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 1) - BsWorktime.Count <= 0 Then
            WtbPrint.Enabled = True
            TsmiPrint.Enabled = True
        Else
            WtbPrint.Enabled = False
            TsmiPrint.Enabled = False
        End If
        ' Unlike Print, Preview needs only one record in the filtered month.
        If BsWorktime.Count > 0 Then
            WtbPreview.Enabled = True
        Else
            WtbPreview.Enabled = False
        End If

        ' Enumerating the BindingSource visits only the rows that pass the current month filter,
        ' in Wt_Date order.
        For Each R As DataRowView In BsWorktime
            SumHoursWorth += CSng(R("Wt_Hours"))
            SumHoursReal += CSng(R("Wt_HrsReal"))
            SumOvertimeWorth += CSng(R("Wt_OverHrs"))
            ' Real overtime weights each bonus hour column by its factor: plain overtime and 100%
            ' hours count once, 25% hours count a quarter, 50% hours count half and 200% hours
            ' count twice. For example, a row with Wt_OverHrs 1.5, Wt_Hrs025 2 and Wt_Hrs200 1
            ' adds 1.5 + 0.5 + 2 = 4.0. This sum is a Double, while the other sums are Single.
            SumOvertime += CDbl(R("Wt_OverHrs")) + CDbl(R("Wt_Hrs025")) * 0.25 + CDbl(R("Wt_Hrs050")) * 0.5 + CDbl(R("Wt_Hrs100")) + CDbl(R("Wt_Hrs200")) * 2
            SumHrs025 += CSng(R("Wt_Hrs025"))
            SumHrs050 += CSng(R("Wt_Hrs050"))
            SumHrs100 += CSng(R("Wt_Hrs100"))
            SumHrs200 += CSng(R("Wt_Hrs200"))
            ' The type is compared as text. Types 1, 2, 7 and 9 match no case, so they appear in
            ' no day count.
            Select Case R("Wt_DayTyp").ToString
                Case "0" 'Public holiday
                    SumPublicHoliday += 1
                Case "3" 'Own holiday
                    SumOwnHoliday += 1
                Case "4" 'Working day
                    SumWorkdays += 1
                Case "5" 'Half holiday
                    ' SumHoliday is a Single so that a half day can add 0.5. Two half days and one
                    ' full holiday show as 2.
                    SumHoliday += 0.5
                Case "6" 'Holiday
                    SumHoliday += 1
                Case "8" 'Sick day
                    SumSick += 1
                Case "10" 'Short time work day
                    SumShortTimeWorkDays += 1
            End Select
        Next

        ' Hour totals use four decimals, while overtime and the bonus hour totals use two.
        LabValueWorkingHours.Text = Format(SumHoursWorth, "0.0000")
        LabValueRealWorkingHours.Text = Format(SumHoursReal, "0.0000")
        LabValueOvertime.Text = Format(SumOvertimeWorth, "0.00")
        LabValueRealOvertime.Text = Format(SumOvertime, "0.0000")
        LabValueWorkingDays.Text = SumWorkdays.ToString
        LabValueHolidays.Text = SumHoliday.ToString
        LabValuePublicHolidays.Text = SumPublicHoliday.ToString
        LabValueOwnHolidays.Text = SumOwnHoliday.ToString
        LabValueSickDays.Text = SumSick.ToString
        LabValueShortTimeWorkDays.Text = SumShortTimeWorkDays.ToString
        LabValueHrs025.Text = Format(SumHrs025, "0.00")
        LabValueHrs050.Text = Format(SumHrs050, "0.00")
        LabValueHrs100.Text = Format(SumHrs100, "0.00")
        LabValueHrs200.Text = Format(SumHrs200, "0.00")

        ' A negative overtime balance is shown in red. Otherwise the colour is reset, because a
        ' previous month may have left the label red.
        If SumOvertimeWorth < 0 Then
            LabValueOvertime.ForeColor = Color.Red
        Else
            LabValueOvertime.ForeColor = SystemColors.ControlText
        End If

        If SumOvertime < 0 Then
            LabValueRealOvertime.ForeColor = Color.Red
        Else
            LabValueRealOvertime.ForeColor = SystemColors.ControlText
        End If

        ' The remaining holidays are computed for the month and year currently selected in the
        ' filter combos, not from the rows summed above.
        LabValueRemainingHolidays.Text = Format(GetRemainingHolidays(CmbFilterMonth.SelectedIndex + 1, CInt(CmbFilterYear.Text), 0), "0.0")
    End Sub

    ''' <summary>Selected printer name</summary>
    Public Property PrinterName() As String
        Get
            Return MyPrinterName
        End Get
        Set(ByVal value As String)
            MyPrinterName = value
            ' The printer name is shown as the tooltip of the print button, so the user can see
            ' the target printer before printing.
            WtbPrint.ToolTipText = value
        End Set
    End Property
#End Region

#Region "Form"
    ''' <summary>Set initial control values</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim FirstYear As Integer
        Dim LastYear As Integer
        Dim I As Integer

        'Buttons
        WtbNew.Text = My.Resources.Language.But_New
        WtbEdit.Text = My.Resources.Language.But_Edit
        WtbSerialEnter.Text = My.Resources.Language.But_SerialEnter
        WtbPreview.Text = My.Resources.Language.But_Preview
        WtbPrint.Text = My.Resources.Language.But_Print
        WtbDelete.Text = My.Resources.Language.But_Delete

        TsmiNew.Text = My.Resources.Language.But_New & " ..."
        TsmiEdit.Text = My.Resources.Language.But_Edit & " ..."
        TsmiSerialEnter.Text = My.Resources.Language.But_SerialEnter & " ..."
        TsmiPreview.Text = My.Resources.Language.But_Preview & " ..."
        TsmiPrint.Text = My.Resources.Language.But_Print
        TsmiDelete.Text = My.Resources.Language.But_Delete & " ..."
        TsmiFilterToday.Text = My.Resources.Language.But_FilterToday

        'Summary 1
        LabFilter.Text = My.Resources.Language.App_Filter & ":"
        LabWorkingHours.Text = My.Resources.Language.App_WorkingHours & ":"
        LabRealWorkingHours.Text = My.Resources.Language.App_RealWorkingHours & ":"
        LabOvertime.Text = My.Resources.Language.App_Overtime & ":"
        LabRealOvertime.Text = My.Resources.Language.App_RealOvertime & ":"

        'Summary 2
        LabWorkingDays.Text = My.Resources.Language.App_WorkingDays & ":"
        LabHolidays.Text = My.Resources.Language.App_Holidays & ":"
        LabPublicHolidays.Text = My.Resources.Language.App_PublicHolidays & ":"
        LabOwnHolidays.Text = My.Resources.Language.App_OwnHolidays & ":"
        LabSickDays.Text = My.Resources.Language.App_SickDays & ":"
        LabShortTimeWorkDays.Text = My.Resources.Language.App_ShortTimeWorkDays & ":"
        LabRemainingHolidays.Text = My.Resources.Language.App_RemainingHolidays & ":"

        'Summary 3
        LabHrs025.Text = My.Resources.Language.App_Hours025 & ":"
        LabHrs050.Text = My.Resources.Language.App_Hours050 & ":"
        LabHrs100.Text = My.Resources.Language.App_Hours100 & ":"
        LabHrs200.Text = My.Resources.Language.App_Hours200 & ":"

        'Tooltips
        WtbNew.ToolTipText = My.Resources.Language.ToolTip_CreateNewEntry
        WtbEdit.ToolTipText = My.Resources.Language.ToolTip_EditExistingEntry
        WtbSerialEnter.ToolTipText = My.Resources.Language.ToolTip_MultipleInputs
        WtbPreview.ToolTipText = My.Resources.Language.ToolTip_Preview
        TtWorktime.SetToolTip(CmbFilterMonth, My.Resources.Language.ToolTip_TableFilterMonth)
        TtWorktime.SetToolTip(CmbFilterYear, My.Resources.Language.ToolTip_TableFilterYear)
        WtbDelete.ToolTipText = My.Resources.Language.ToolTip_DeleteExistingEntry

        'Binding Source
        BsWorktime = New BindingSource With {
            .DataSource = AppDataSet.WorkTime,
            .Sort = "Wt_Date"
        }

        'Init some values
        CmbFilterMonth.Items.AddRange(Application.CurrentCulture.DateTimeFormat.MonthNames)
        CmbFilterMonth.Items.RemoveAt(12) ' Remove empty 13th month
        ' The year list runs from the year of the first stored record to next year, so records can
        ' be entered one year ahead.
        FirstYear = GetFirstWorktimeDate.Year
        LastYear = Date.Now.Year + 1
        For I = FirstYear To LastYear
            CmbFilterYear.Items.Add(I)
        Next

        'Grid view
        DgvDoubleBuffered(DgvWorktime, True)
        With DgvWorktime
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' With auto generation off, only the columns added in DgvWorktime_DataSourceChanged
            ' are shown, at the fixed indices that the other handlers depend on.
            .AutoGenerateColumns = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .EnableHeadersVisualStyles = False
            .BackgroundColor = SystemColors.AppWorkspace
            .DefaultCellStyle.BackColor = SystemColors.Window
            .DefaultCellStyle.ForeColor = SystemColors.ControlText
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)
            .BorderStyle = BorderStyle.FixedSingle
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .RowHeadersVisible = False
            ' The grid is display only, and all edits go through FrmEditWorktime and
            ' FrmSerialInput.
            .ReadOnly = True
            .RowsDefaultCellStyle.SelectionBackColor = My.Settings.TableSelectionBackColor
            .RowsDefaultCellStyle.SelectionForeColor = My.Settings.TableSelectionForeColor
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 26
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.WindowText
            .ColumnHeadersDefaultCellStyle.SelectionForeColor = SystemColors.HighlightText
            .ColumnHeadersDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)
            .RowTemplate.Height = 22
            .ShowCellToolTips = True
            .ColumnHeadersVisible = True
            .CellBorderStyle = DataGridViewCellBorderStyle.SingleVertical
            .StandardTab = False
            ' Assigning DataSource raises DataSourceChanged, so the columns exist before the
            ' filter below fills the grid.
            .DataSource = BsWorktime
            .BindingContext = New BindingContext ' Mono links columns added in DataSourceChanged only on a new binding
        End With

        'Init filter
        CmbFilterMonth.SelectedIndex = GetLastWorktimeDate.Month - 1
        CmbFilterYear.SelectedItem = GetLastWorktimeDate.Year

        'Summary background colors
        LabValueRealWorkingHours.BackColor = My.Settings.TableSpezialBackColor1
        LabValueRealOvertime.BackColor = My.Settings.TableSpezialBackColor1
        LabValueWorkingDays.BackColor = My.Settings.DayTypColor04
        LabValueHolidays.BackColor = My.Settings.DayTypColor06
        LabValuePublicHolidays.BackColor = My.Settings.DayTypColor00
        LabValueOwnHolidays.BackColor = My.Settings.DayTypColor03
        LabValueSickDays.BackColor = My.Settings.DayTypColor08
        LabValueShortTimeWorkDays.BackColor = My.Settings.DayTypColor10

        ' The base OnLoad runs last, so Load subscribers see captions, columns and filter already
        ' set up.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>Destroy control</summary>
    Private Sub UcWorktime_Disposed(ByVal sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' The BindingSource is created in code rather than by the designer, so it is released here
        ' together with the control.
        If BsWorktime IsNot Nothing Then BsWorktime.Dispose()
    End Sub
#End Region

#Region "BindingSource"
    ''' <summary>Enables or disables the buttons depending on the list content</summary>
    Private Sub BsWorktime_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles BsWorktime.ListChanged
        ' The grid handlers read the selected row, so Edit, Preview and Delete are enabled only
        ' when the filtered list has rows. The toolbar buttons and the menu items are kept in
        ' step.
        If BsWorktime.Count.Equals(0) Then
            WtbEdit.Enabled = False
            WtbPreview.Enabled = False
            WtbDelete.Enabled = False
            TsmiEdit.Enabled = False
            TsmiPreview.Enabled = False
            TsmiDelete.Enabled = False
        Else
            WtbEdit.Enabled = True
            WtbPreview.Enabled = True
            WtbDelete.Enabled = True
            TsmiEdit.Enabled = True
            TsmiPreview.Enabled = True
            TsmiDelete.Enabled = True
        End If

        ' ListChanged is raised by filter and sort changes as well as by edits to the table, so
        ' the totals follow both the month selection and the data.
        ShowDetails()
    End Sub
#End Region

#Region "Filter"
    ''' <summary>Filter worktime per month</summary>
    Private Sub CmbFilterMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbFilterMonth.SelectedIndexChanged
        Dim DateStart As Date
        Dim DateEnd As Date
        Dim Filter As String

        ' This also runs when SetDateFilter or TsmiFilterToday changes the month.
        If Not CmbFilterYear.SelectedIndex.Equals(-1) Then 'Avoid multiple evaluation
            DateStart = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 1, 1)
            ' Day 0 of the following month gives the last day of the selected month. For December
            ' 2024 (index 11), DateSerial(2024, 13, 0) rolls over into January 2025 and then back
            ' one day to 31 December 2024. DateStart is DateSerial(2024, 12, 1).
            DateEnd = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 2, 0)
            Filter = String.Format("WT_Date>='#{0}#' AND WT_DATE<='#{1}#'", DateStart.ToShortDateString, DateEnd.ToShortDateString)
            ' Both bounds are inclusive and are written as current culture short date strings
            ' inside # delimiters.
            BsWorktime.Filter = Filter
            BsWorktime.Sort = "Wt_Date"
            ' After each filter change the grid scrolls to the top and selects the first day of
            ' the month, if there is one.
            SelectFirstRow()
        End If
    End Sub

    ''' <summary>Filter worktime per year</summary>
    Private Sub CmbFilterYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbFilterYear.SelectedIndexChanged
        Dim DateStart As Date
        Dim DateEnd As Date
        Dim Filter As String

        ' Same filter as the month handler. Either combo changing rebuilds the filter from both
        ' selections, once both have one.
        If Not CmbFilterMonth.SelectedIndex.Equals(-1) Then 'Avoid multiple evaluation
            DateStart = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 1, 1)
            DateEnd = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 2, 0)
            Filter = String.Format("WT_Date>='#{0}#' AND WT_DATE<='#{1}#'", DateStart.ToShortDateString, DateEnd.ToShortDateString)
            BsWorktime.Filter = Filter
            BsWorktime.Sort = "Wt_Date"
            SelectFirstRow()
        End If
    End Sub
#End Region

#Region "DataGridview events"
    ''' <summary>Change columns styles in DGV</summary>
    Private Sub DgvWorktime_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DgvWorktime.DataSourceChanged
        ' The order of Columns.Add fixes the indices 0 to 15. CellFormatting,
        ' CellToolTipTextNeeded, TsmiDelete_Click and TsmiFilterToday_Click address columns by
        ' these numbers (2, 3, 8, 9, 10 to 13, 14 and 15), so inserting or reordering a column
        ' shifts them all.
        With DgvWorktime

            'Worktime KW column init routine
            .Columns.Add("ColWT_KW", My.Resources.Language.List_KW)
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Format = "00"
            .Columns(0).Width = 40
            ' The "00" format pads single digit numbers, so 7 shows as 07.
            .Columns(0).DataPropertyName = "Wt_KW"

            'Worktime day of the week column init routine
            .Columns.Add("ColWT_Date_Day", My.Resources.Language.List_Day)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Format = "ddd"
            .Columns(1).Width = 40
            .Columns(1).DataPropertyName = "Wt_Date"

            'Worktime date column init routine
            .Columns.Add("ColWT_Date", My.Resources.Language.List_Date)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Format = "d"
            .Columns(2).Width = 90
            .Columns(2).DataPropertyName = "Wt_Date"

            'Worktime daytyp column init routine
            .Columns.Add("ColWT_DayTyp", My.Resources.Language.List_Typ)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.ForeColor = Color.DarkBlue
            .Columns(3).Width = 45
            .Columns(3).DataPropertyName = "Wt_DayTyp"

            'Worktime from column init routine
            .Columns.Add("ColWT_From", My.Resources.Language.List_From)
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).Width = 50
            .Columns(4).DataPropertyName = "Wt_Begin"

            'Worktime till column init routine
            .Columns.Add("ColWT_To", My.Resources.Language.List_To)
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).Width = 50
            .Columns(5).DataPropertyName = "Wt_End"

            'Worktime break column init routine
            .Columns.Add("ColWT_Break", My.Resources.Language.List_Break)
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).DefaultCellStyle.Format = "0.00"
            .Columns(6).Width = 55
            .Columns(6).DataPropertyName = "Wt_Break"

            'Worktime working hours column init routine
            .Columns.Add("ColWT_Hours", My.Resources.Language.List_Hours)
            .Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Format = "0.00"
            .Columns(7).Width = 67
            .Columns(7).DataPropertyName = "Wt_Hours"

            'Worktime day type symbol column init routine
            Dim CSym As New DataGridViewImageColumn With {
                .Name = "ColWT_OvertimeSym",
                .HeaderText = "S"
            }
            CSym.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            CSym.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            CSym.SortMode = DataGridViewColumnSortMode.NotSortable
            CSym.Width = 25
            CSym.ImageLayout = DataGridViewImageCellLayout.Zoom
            CSym.ValueType = GetType(Image)
            ' A Nothing NullValue keeps empty image cells blank instead of showing the default
            ' missing image placeholder.
            CSym.DefaultCellStyle.NullValue = Nothing
            .Columns.Add(CSym)

            'Worktime overtime column init routine
            .Columns.Add("ColWT_OverHours", My.Resources.Language.List_Overtime)
            .Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.Format = "0.00"
            .Columns(9).Width = 60
            .Columns(9).DataPropertyName = "Wt_OverHrs"

            'Worktime 25 percent hours column init routine
            .Columns.Add("ColWT_Hours25", My.Resources.Language.List_Hrs025)
            .Columns(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(10).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(10).DefaultCellStyle.Format = "0.00"
            .Columns(10).Width = 75
            .Columns(10).DataPropertyName = "Wt_Hrs025"

            'Worktime 50 percent hours column init routine
            .Columns.Add("ColWT_Hours50", My.Resources.Language.List_Hrs050)
            .Columns(11).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(11).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(11).DefaultCellStyle.Format = "0.00"
            .Columns(11).Width = 75
            .Columns(11).DataPropertyName = "Wt_Hrs050"

            'Worktime 100 percent hours column init routine
            .Columns.Add("ColWT_Hours100", My.Resources.Language.List_Hrs100)
            .Columns(12).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(12).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(12).DefaultCellStyle.Format = "0.00"
            .Columns(12).Width = 75
            .Columns(12).DataPropertyName = "Wt_Hrs100"

            'Worktime 200 percent hours column init routine
            .Columns.Add("ColWT_Hours200", My.Resources.Language.List_Hrs200)
            .Columns(13).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(13).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(13).DefaultCellStyle.Format = "0.00"
            .Columns(13).Width = 75
            .Columns(13).DataPropertyName = "Wt_Hrs200"

            'Worktime text column init routine
            .Columns.Add("ColWT_Note", My.Resources.Language.List_Note)
            ' This is the only Fill column, so it takes whatever width the fixed columns leave,
            ' but never less than 175 pixels.
            .Columns(14).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(14).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(14).MinimumWidth = 175
            .Columns(14).DataPropertyName = "Wt_Note"

            'Worktime RealHours column init routine
            .Columns.Add("ColWT_HoursReal", My.Resources.Language.List_RealHrs)
            .Columns(15).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(15).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(15).DefaultCellStyle.Format = "0.0000"
            ' The same background colour is applied again in CellFormatting for column 15, and is
            ' used for the matching summary labels set in OnLoad.
            .Columns(15).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1
            .Columns(15).Width = 80
            .Columns(15).DataPropertyName = "Wt_HrsReal"

        End With
    End Sub

    ''' <summary>Format the list cells</summary>
    Private Sub DgvWorktime_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DgvWorktime.CellFormatting

        ' The cases below depend on the column indices created in DgvWorktime_DataSourceChanged.
        Select Case e.ColumnIndex
            Case 3
                ' The colour is set on the row's DefaultCellStyle rather than on e.CellStyle, so
                ' every cell in the row takes the day type colour. A value outside 0 to 10 leaves
                ' the row colour unchanged.
                Select Case CInt(e.Value)
                    Case 0
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor00
                    Case 1
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor01
                    Case 2
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor02
                    Case 3
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor03
                    Case 4
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor04
                    Case 5
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor05
                    Case 6
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor06
                    Case 7
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor07
                    Case 8
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor08
                    Case 9
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor09
                    Case 10
                        DgvWorktime.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.DayTypColor10
                End Select
                ' The raw number is replaced by its short name from MyDayTypNamesShort, looked up
                ' by index. Setting FormattingApplied stops the grid from formatting the value
                ' again.
                e.Value = MyDayTypNamesShort(CInt(e.Value))
                e.FormattingApplied = True
            Case 4, 5
                ' The begin and end values are passed as integers to GetTimeString, and its text
                ' is displayed.
                e.Value = GetTimeString(CInt(e.Value))
                e.FormattingApplied = True
            Case 8
                Dim MyIdx As Integer
                ' Cells(3).Value is the underlying day type number, not the short name shown, so
                ' it can serve as the index into the image list.
                MyIdx = CInt(DgvWorktime.Rows(e.RowIndex).Cells(3).Value)
                e.Value = MyDayTypImageList.Images(MyIdx)
                e.FormattingApplied = True
            Case 9
                'Color negative numbers red
                If CSng(e.Value) < 0 Then
                    e.CellStyle.ForeColor = Color.Red
                ElseIf CSng(e.Value) = 0 Then
                    ' A DBNull value makes the cell show its NullValue, so days without overtime
                    ' appear empty.
                    e.Value = DBNull.Value
                End If
            Case 10 To 13
                'Replace "0" with ""
                If CSng(e.Value) = 0 Then
                    ' Empty bonus hour cells make the columns with real values easier to spot.
                    e.Value = DBNull.Value
                End If
            Case 15
                'Background color "Real Hours" Column
                e.CellStyle.BackColor = My.Settings.TableSpezialBackColor1
        End Select
    End Sub

    ''' <summary>Select first row if datasource has changed</summary>
    Private Sub DgvWorktime_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DgvWorktime.RowsAdded
        ' The flag is set by SetDateFilter. e.RowIndex is the first row of the added batch, and
        ' resetting the flag stops later additions from moving the selection.
        If UseDgvRowsAdded Then
            DgvWorktime.FirstDisplayedScrollingRowIndex = e.RowIndex
            DgvWorktime.Rows(e.RowIndex).Selected = True
            UseDgvRowsAdded = False
        End If
    End Sub

    ''' <summary>Show tooltips for the list cells</summary>
    Private Sub DgvWorktime_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As DataGridViewCellToolTipTextNeededEventArgs) Handles DgvWorktime.CellToolTipTextNeeded
        ' Header cells have RowIndex -1 and get no tooltip.
        If e.RowIndex > -1 Then
            If e.ColumnIndex.Equals(3) OrElse e.ColumnIndex.Equals(8) Then
                ' The day type column and its symbol column both show the long day type name, read
                ' from the raw value in column 3.
                e.ToolTipText = MyDayTypNamesLong(CInt(DgvWorktime.Rows(e.RowIndex).Cells(3).Value))
            ElseIf e.ColumnIndex.Equals(14) Then
                ' The note column may be narrower than its text, so the full note is shown as the
                ' tooltip.
                e.ToolTipText = DgvWorktime.Rows(e.RowIndex).Cells(14).Value.ToString
            Else
                e.ToolTipText = My.Resources.Language.ToolTip_WorktimeListInfo
            End If
        End If
    End Sub

    ''' <summary>Double click on list row (additional to the toolbutton)</summary>
    Private Sub DgvWorktime_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DgvWorktime.DoubleClick
        ' Double-clicking does the same as the Edit button. With MultiSelect off, at most one row
        ' is selected.
        If DgvWorktime.SelectedRows.Count > 0 Then
            Using F As New FrmEditWorktime
                F.EditMode = True
                ' The record is identified by its date, which the edit form uses as the key.
                F.EditDate = CDate(DgvWorktime.SelectedRows.Item(0).Cells("ColWT_Date").Value)
                F.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>Click on list row</summary>
    Private Sub DgvWorktime_Click(sender As Object, e As EventArgs) Handles DgvWorktime.Click
        ' The click is passed on to the user control's own Click event, so a container that
        ' handles clicks on the control also receives clicks on the grid.
        MyBase.OnClick(e)
    End Sub
#End Region

#Region "Buttons"
    ''' <summary>Button new</summary>
    Private Sub ButNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbNew.Click, TsmiNew.Click
        Using F As New FrmEditWorktime
            F.EditMode = False
            ' The handler is attached only while the dialog is open. Each row the dialog adds
            ' calls SetDateFilter, which switches the view to that row's month.
            AddHandler F.AddedWorktimeRow, AddressOf SetDateFilter
            F.ShowDialog()
            ' The handler is detached before the Using block disposes the form.
            RemoveHandler F.AddedWorktimeRow, AddressOf SetDateFilter
        End Using
    End Sub

    ''' <summary>Button edit</summary>
    Private Sub ButEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbEdit.Click, TsmiEdit.Click
        If DgvWorktime.SelectedRows.Count > 0 Then
            Using F As New FrmEditWorktime
                F.EditMode = True
                F.EditDate = CDate(DgvWorktime.SelectedRows.Item(0).Cells("ColWT_Date").Value)
                F.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>Enter worktime data in a series</summary>
    Private Sub ButSerialEnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbSerialEnter.Click, TsmiSerialEnter.Click
        Using F As New FrmSerialInput
            ' Serial input adds several rows, and each added row calls SetDateFilter. The view
            ' therefore ends on the month of the last row reported.
            AddHandler F.AddedWorktimeRow, AddressOf SetDateFilter
            F.ShowDialog()
            RemoveHandler F.AddedWorktimeRow, AddressOf SetDateFilter
        End Using
    End Sub

    ''' <summary>Preview report for one calendar month</summary>
    Private Sub ButPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbPreview.Click, TsmiPreview.Click
        Dim WT As New PrintWorktime
        ' The report covers the month and year in the filter combos, not the selected row. True
        ' requests a preview and False in ButPrint_Click prints directly.
        WT.PrintReport(CmbFilterMonth.SelectedIndex + 1, CInt(CmbFilterYear.Text), True)
    End Sub

    ''' <summary>Print report for one calendar month</summary>
    Private Sub ButPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbPrint.Click, TsmiPrint.Click
        Dim WT As New PrintWorktime
        WT.PrintReport(CmbFilterMonth.SelectedIndex + 1, CInt(CmbFilterYear.Text), False)
    End Sub

    ''' <summary>Deletes the selected worktime record row</summary>
    Private Sub TsmiDelete_Click(sender As Object, e As EventArgs) Handles WtbDelete.Click, TsmiDelete.Click
        Dim WtDate As Date
        Dim WtDateText As String
        Dim MyRow As DataRow

        ' Only a single selected row can be deleted, and nothing happens if no row is selected.
        If DgvWorktime.SelectedRows.Count = 1 Then
            ' Cells(2) is the date column, and it keeps its Date value because its format applies
            ' only to display.
            WtDate = CDate(DgvWorktime.SelectedRows.Item(0).Cells(2).Value)
            WtDateText = WtDate.ToShortDateString
            ' Button2 makes Cancel the default, so pressing Enter does not delete.
            If MessageBox.Show(String.Format(My.Resources.Language.Msg_ReallyDeleteDataRecord, WtDateText), My.Application.Info.Title, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                ' FindByWt_Date looks the record up by its date key. A Nothing result means there
                ' is no matching row, and nothing is deleted or saved.
                MyRow = AppDataSet.WorkTime.FindByWt_Date(WtDate)
                If MyRow IsNot Nothing Then
                    ' Deleting the row raises ListChanged on the BindingSource, which updates the
                    ' buttons and totals before the data set is saved.
                    MyRow.Delete()
                    SaveAppDataset()
                End If
            End If
        End If
    End Sub

    ''' <summary>Filter today</summary>
    Private Sub TsmiFilterToday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiFilterToday.Click

        Dim FilterYear As Integer
        Dim MyIndex As Integer
        Dim MyDate As Date

        FilterYear = Date.Now.Year

        ' Setting the month first refilters with the current year. The year change below then
        ' refilters again if it differs.
        CmbFilterMonth.SelectedIndex = Date.Now.Month - 1

        ' If the current year is not in the list, the year is left as it is and the grid may show
        ' the current month of another year.
        MyIndex = CmbFilterYear.FindString(FilterYear.ToString)
        If Not MyIndex.Equals(-1) Then
            MyIndex = CmbFilterYear.SelectedIndex
            If Not MyIndex.Equals(CmbFilterYear.FindString(FilterYear.ToString)) Then
                CmbFilterYear.SelectedIndex = CmbFilterYear.FindString(FilterYear.ToString)
            End If
        End If

        ' Today's row is looked up among the rows of the new filter. If there is none, the
        ' selection left by the filter change remains.
        MyIndex = DgvWorktime.Rows.Count
        If Not MyIndex.Equals(0) Then
            For RowNr As Integer = 0 To DgvWorktime.Rows.Count - 1 Step 1
                MyDate = CDate(DgvWorktime.Rows(RowNr).Cells(2).Value)
                If MyDate.Date = Date.Now.Date Then
                    ' Setting CurrentCell also selects the row, because the grid uses full row
                    ' selection. Exit For stops at the first match, since dates are unique keys.
                    DgvWorktime.CurrentCell = DgvWorktime.Rows(RowNr).Cells(2)
                    DgvWorktime.FirstDisplayedScrollingRowIndex = RowNr
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region

End Class
