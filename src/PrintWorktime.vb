' Prints or previews a one-page landscape timesheet for one month, drawn from the application's
' shared data set. The page holds a header with the user's name, personnel number, phone and
' email, a grid with one row per day, a totals row, a day-type summary and a signature area.
' Callers set Month, Year and PrintPreview, or pass them to the three-argument PrintReport. The
' shared PrintDocument then either goes straight to the printer or is shown in a preview dialog.
' BeginPrint applies the application's printer settings before each run, and PrintPage draws the
' whole page in one pass from the WorkTime and User tables.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Worktime_3.ModApplication

Public Class PrintWorktime

    ''' <summary>
    ''' Month number fed to DateTime.DaysInMonth, DateSerial and MonthName when the page is drawn,
    ''' so it must be 1 to 12 by then or the page handler throws.
    ''' </summary>
    Private PrintMonth As Integer
    Private PrintYear As Integer
    ''' <summary>
    ''' True sends ShowPrinterDialog to the preview dialog; False sends the document to the printer
    ''' with no dialog.
    ''' </summary>
    Private MyPrintPreview As Boolean
    Private PPD As PrintPreviewDialog
    ''' <summary>
    ''' One document is reused for every print and preview. WithEvents ties its BeginPrint and
    ''' PrintPage events to the handlers below, so each run renders from the current field values.
    ''' </summary>
    Private WithEvents PDc As New PrintDocument

#Region "Properties"
    Public Property PrintPreview As Boolean
        Get
            Return MyPrintPreview
        End Get
        Set
            MyPrintPreview = Value
        End Set
    End Property

    Public Property Month() As Integer
        Get
            Return PrintMonth
        End Get
        Set(ByVal value As Integer)
            PrintMonth = value
        End Set
    End Property

    Public Property Year() As Integer
        Get
            Return PrintYear
        End Get
        Set(ByVal value As Integer)
            PrintYear = value
        End Set
    End Property
#End Region

#Region "Printing"
    ''' <summary>
    ''' Uses whatever Month, Year and PrintPreview were set through the properties beforehand.
    ''' </summary>
    Public Sub PrintReport()
        ShowPrinterDialog()
    End Sub

    ''' <summary>
    ''' The third argument becomes the preview flag: True opens the preview, False prints directly.
    ''' </summary>
    Public Sub PrintReport(ByVal Month As Integer, ByVal Year As Integer, ByVal PrintReport As Boolean)
        PrintMonth = Month
        PrintYear = Year
        MyPrintPreview = PrintReport
        ShowPrinterDialog()
    End Sub

    ''' <summary>
    ''' The preview dialog is created for each call and disposed once its modal ShowDialog returns,
    ''' while PDc stays alive for the next call.
    ''' </summary>
    Private Sub ShowPrinterDialog()
        If MyPrintPreview = True Then
            PPD = New PrintPreviewDialog With {
                .Document = PDc,
                .StartPosition = FormStartPosition.CenterParent,
                .Size = New Size(1000, 780),
                .ShowIcon = False,
                .UseAntiAlias = True,
                .MinimumSize = New Size(600, 500)
            }
            PPD.ShowDialog()
            PPD.Dispose()
        Else
            PDc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Runs at the start of every print job, including the one the preview dialog triggers, so
    ''' preview and printout use the same printer and orientation.
    ''' </summary>
    Private Sub PDc_BeginPrint(sender As Object, e As PrintEventArgs) Handles PDc.BeginPrint
        'Load the application's printer settings
        With PDc
            .DocumentName = My.Application.Info.Title
            .PrinterSettings = AppPrinterSetting
            ' Set after the printer settings are assigned, so landscape applies whatever
            ' orientation those settings default to.
            .DefaultPageSettings.Landscape = True
        End With
    End Sub

    ''' <summary>
    ''' Draws the complete report on one page, then releases its drawing objects. Rows are placed
    ''' top to bottom by advancing VerticalPosition by one row height: the measured height of "T" in
    ''' the 10-point font, plus 2.
    ''' </summary>
    Private Sub PDc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PDc.PrintPage

        Dim PrintText As String
        Dim VerticalPosition, HorizontalPosition As Single
        ' Running sums over the month's records. TotalH only collects hours from rows whose hours
        ' are nonzero.
        Dim TotalH, TotalOvH, TotalH025, TotalH050, TotalH100, TotalH200 As Single
        Dim WorkDays, SickDays, ShortDays As Integer
        Dim HolidayDays As Single

        Dim MyGraphs As Graphics = e.Graphics

        ' X positions of the thirteen vertical grid lines. Each numeric value is right-aligned
        ' against the next position; for example, a 30-unit-wide Hours value is drawn at MyColX(7)
        ' - 1 - 30 = 424.
        Dim MyColX(12) As Single
        MyColX(0) = 40
        MyColX(1) = 75
        MyColX(2) = 155
        MyColX(3) = 260
        MyColX(4) = 310
        MyColX(5) = 360
        MyColX(6) = 400
        MyColX(7) = 455
        MyColX(8) = 510
        MyColX(9) = 565
        MyColX(10) = 620
        MyColX(11) = 675
        MyColX(12) = 730

        Dim My7Font As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        Dim My10Font As New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        Dim My10BFont As New Font("Microsoft Sans Serif", 10, FontStyle.Bold)
        Dim My12Font As New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
        Dim My18Font As New Font("Microsoft Sans Serif", 18, FontStyle.Regular)
        Dim MyPen As New Pen(Color.Black, 0.75F)
        Dim BrushBlack As New SolidBrush(Color.Black)
        Dim BrushRed As New SolidBrush(Color.Red)

        ' The hard margins are the page origin, and every coordinate below is offset from MyX and
        ' MyY.
        Dim MyX As Single = e.PageSettings.HardMarginX
        Dim MyY As Single = e.PageSettings.HardMarginY
        Dim Printable As RectangleF = GetPrintableArea(e.PageSettings)
        ' MyHight is used as the horizontal extent (frame width and line lengths) and MyWidth as
        ' the vertical extent (frame height and the bottom anchoring of the summary and
        ' signature). Each is reduced by twice a margin.
        Dim MyHight As Single = Printable.Height - (MyX * 2)
        Dim MyWidth As Single = Printable.Width - (MyY * 2)


        'Draw Frame around the printable area
        MyGraphs.DrawRectangle(MyPen, MyX, MyY, MyHight, MyWidth)

        Dim RecordDate As Date
        Dim FirstDate, LastDate As Date

        'Header
        VerticalPosition = MyY + 1
        ' Rows(0) of the User table supplies the name, personnel number, phone and email, so that
        ' table needs at least one row before printing.
        PrintText = My.Resources.Language.Prt_ProofofHours & " " & AppDataSet.User.Rows(0).Item("User_Name").ToString
        PrintText = PrintText & " [" & AppDataSet.User.Rows(0).Item("User_PersonnelNumber").ToString & "] "
        PrintText = PrintText & "  " & MonthName(PrintMonth) & " " & PrintYear.ToString
        ' VerticalPosition advances by the measured title height so the contact line sits just
        ' beneath the title.
        MyGraphs.DrawString(PrintText, My18Font, BrushBlack, MyX + 1, VerticalPosition) : VerticalPosition += MyGraphs.MeasureString(PrintText, My18Font).Height
        PrintText = My.Resources.Language.Prt_MobilePhone & ": " & AppDataSet.User.Rows(0).Item("User_Phone").ToString & " / " & My.Resources.Language.Prt_EMail & ": " & AppDataSet.User.Rows(0).Item("User_EMail").ToString
        MyGraphs.DrawString(PrintText, My12Font, BrushBlack, MyX + 1, VerticalPosition)

        ' The header area is fixed at 55 units, and the grid starts here however tall the two
        ' header lines actually are.
        MyGraphs.DrawLine(MyPen, MyX, MyY + 55, MyX + MyHight, MyY + 55)
        VerticalPosition = MyY + 55


        'print empty table row lines
        For i = 1 To DateTime.DaysInMonth(PrintYear, PrintMonth) + 1
            ' One line is drawn per day plus one for the column-header row, so 31 days give 32
            ' lines. VerticalPosition ends at the bottom of the grid.
            VerticalPosition += MyGraphs.MeasureString("T", My10Font).Height + 2
            MyGraphs.DrawLine(MyPen, MyX, VerticalPosition, MyX + MyHight, VerticalPosition)
        Next i

        ' Full-height column borders from the header line down to the last day row.
        For Each ColX As Single In MyColX
            MyGraphs.DrawLine(MyPen, ColX, MyY + 55, ColX, VerticalPosition)
        Next

        ' Only columns 5 to 12 extend one row further. This forms the totals cells from the Break
        ' column through the Hrs200 column and leaves the left part open.
        For i = 5 To 12
            MyGraphs.DrawLine(MyPen, MyColX(i), VerticalPosition, MyColX(i), VerticalPosition + MyGraphs.MeasureString("T", My10Font).Height + 2)
        Next

        'Print Total  Hours
        HorizontalPosition = VerticalPosition + 1
        ' HorizontalPosition, set just above, holds the y coordinate of the totals row; the summed
        ' values are drawn at this height after the data loop.
        MyGraphs.DrawString(My.Resources.Language.Prt_Total & ":", My10BFont, BrushBlack, MyColX(5) + 1, HorizontalPosition)
        VerticalPosition += MyGraphs.MeasureString("T", My10Font).Height + 2
        MyGraphs.DrawLine(MyPen, MyColX(5), VerticalPosition, MyColX(12), VerticalPosition)
        'Print Table header
        VerticalPosition = MyY + 56
        MyGraphs.DrawString(My.Resources.Language.Prt_Kw, My10BFont, BrushBlack, MyX + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Day, My10BFont, BrushBlack, MyColX(0) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Date, My10BFont, BrushBlack, MyColX(1) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Title, My10BFont, BrushBlack, MyColX(2) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_From, My10BFont, BrushBlack, MyColX(3) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_To, My10BFont, BrushBlack, MyColX(4) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Break, My10BFont, BrushBlack, MyColX(5) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Hours, My10BFont, BrushBlack, MyColX(6) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Overtime, My10BFont, BrushBlack, MyColX(7) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Hrs025, My10BFont, BrushBlack, MyColX(8) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Hrs050, My10BFont, BrushBlack, MyColX(9) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Hrs100, My10BFont, BrushBlack, MyColX(10) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Hrs200, My10BFont, BrushBlack, MyColX(11) + 1, VerticalPosition)
        MyGraphs.DrawString(My.Resources.Language.Prt_Note, My10BFont, BrushBlack, MyColX(12) + 1, VerticalPosition)


        'Load the records of the month
        FirstDate = DateSerial(PrintYear, PrintMonth, 1)
        ' Day 0 of the following month is the last day of PrintMonth; for example, month 2 of 2024
        ' gives 29 February. For month 12, DateSerial first rolls month 13 into January of the
        ' next year.
        LastDate = DateSerial(PrintYear, PrintMonth + 1, 0)

        ' Both bounds are inclusive and written into the DataTable filter as short-date strings in
        ' the current culture. No sort order is given, so rows print in the order Select returns
        ' them.
        Dim MyWorkTimeRows As DataRow() = AppDataSet.WorkTime.Select("Wt_Date>='" & FirstDate.ToShortDateString & "' AND Wt_Date<='" & LastDate.ToShortDateString & "'")

        ' Steps past the column-header row so the first record lands on the first day row.
        VerticalPosition += MyGraphs.MeasureString("T", My10Font).Height + 2
        'Write Data
        For Each MyWorkTimeRow As DataRow In MyWorkTimeRows

            ' Each record fills the next grid row, so a row's position follows its place in the
            ' result, not its day of the month.
            PrintText = Format(MyWorkTimeRow.Item("Wt_KW"), "00")
            MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyX + 4, VerticalPosition)
            PrintText = Format(MyWorkTimeRow.Item("Wt_Date"), "ddd")
            MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(0) + 1, VerticalPosition)
            RecordDate = CDate(MyWorkTimeRow.Item("Wt_Date"))
            PrintText = RecordDate.ToShortDateString
            MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(1) + 1, VerticalPosition)
            ' The day-type number indexes MyDayTypNamesLong for the title text.
            PrintText = MyDayTypNamesLong(CInt(MyWorkTimeRow.Item("Wt_DayTyp")))
            MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(2) + 1, VerticalPosition)

            ' Begin, end, break and hours are only shown for rows with nonzero hours; those cells
            ' stay blank on days without worked time.
            If CSng(MyWorkTimeRow.Item("Wt_Hours")) <> 0 Then
                PrintText = GetTimeString(CInt(MyWorkTimeRow.Item("Wt_Begin")))
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(3) + 5, VerticalPosition)
                PrintText = GetTimeString(CInt(MyWorkTimeRow.Item("Wt_End")))
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(4) + 5, VerticalPosition)
                PrintText = Format(MyWorkTimeRow.Item("Wt_Break"), "0.00")
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(6) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
                PrintText = Format(MyWorkTimeRow.Item("Wt_Hours"), "0.00")
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(7) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
                TotalH += CSng(MyWorkTimeRow.Item("Wt_Hours"))
            End If

            ' The value is rounded to two decimals and parsed back. Anything that rounds to 0.00
            ' leaves the cell empty, and negative values are drawn in red.
            PrintText = Format(MyWorkTimeRow.Item("Wt_OverHrs"), "0.00")
            If CSng(PrintText) > 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(8) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            ElseIf CSng(PrintText) < 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushRed, (MyColX(8) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            End If

            ' The surcharge columns show only positive values, but zero and negative values still
            ' enter the totals below.
            PrintText = Format(MyWorkTimeRow.Item("Wt_Hrs025"), "0.00")
            If CSng(PrintText) > 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(9) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            End If

            PrintText = Format(MyWorkTimeRow.Item("Wt_Hrs050"), "0.00")
            If CSng(PrintText) > 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(10) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            End If

            PrintText = Format(MyWorkTimeRow.Item("Wt_Hrs100"), "0.00")
            If CSng(PrintText) > 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(11) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            End If

            PrintText = Format(MyWorkTimeRow.Item("Wt_Hrs200"), "0.00")
            If CSng(PrintText) > 0 Then
                MyGraphs.DrawString(PrintText, My10Font, BrushBlack, (MyColX(12) - 1) - MyGraphs.MeasureString(PrintText, My10Font).Width, VerticalPosition)
            End If


            ' Totals add the unrounded values, so a printed total can differ slightly from the sum
            ' of the printed cells.
            TotalOvH += CSng(MyWorkTimeRow.Item("Wt_OverHrs"))
            TotalH025 += CSng(MyWorkTimeRow.Item("Wt_Hrs025"))
            TotalH050 += CSng(MyWorkTimeRow.Item("Wt_Hrs050"))
            TotalH100 += CSng(MyWorkTimeRow.Item("Wt_Hrs100"))
            TotalH200 += CSng(MyWorkTimeRow.Item("Wt_Hrs200"))

            ' The note starts at the last column's left border with no width limit.
            PrintText = MyWorkTimeRow.Item("Wt_Note").ToString
            MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(12) + 1, VerticalPosition)
            VerticalPosition += MyGraphs.MeasureString("T", My10Font).Height + 2

            ' Day types 4, 5, 6, 8 and 10 feed the summary counters, and other types are not
            ' counted. Type 5 adds half a day to HolidayDays, so three such days show as 1.5.
            Select Case CInt(MyWorkTimeRow.Item("Wt_DayTyp"))

                Case 4
                    WorkDays += 1

                Case 5
                    HolidayDays += 0.5

                Case 6
                    HolidayDays += 1

                Case 8
                    SickDays += 1

                Case 10
                    ShortDays += 1

            End Select

        Next

        'Print table summary
        PrintText = Format(TotalH, "0.00")
        ' Totals are drawn in bold on the totals row, right-aligned like the day values.
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(7) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        PrintText = Format(TotalOvH, "0.00")
        ' A negative overtime balance prints red, and zero prints black as 0.00, unlike the
        ' per-day cells, where zero stays empty.
        If TotalOvH >= 0 Then
            MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(8) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        Else
            MyGraphs.DrawString(PrintText, My10BFont, BrushRed, (MyColX(8) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        End If
        PrintText = Format(TotalH025, "0.00")
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(9) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        PrintText = Format(TotalH050, "0.00")
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(10) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        PrintText = Format(TotalH100, "0.00")
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(11) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)
        PrintText = Format(TotalH200, "0.00")
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(12) - 1) - MyGraphs.MeasureString(PrintText, My10BFont).Width, HorizontalPosition)

        'draw Summary Table Header
        VerticalPosition = MyY + MyWidth - ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 4)
        ' The four summary rows are anchored to the frame's bottom, with their top at MyY +
        ' MyWidth minus four row heights. These two lines border the value column, which runs from
        ' MyColX(2) to 70 units right of it.
        MyGraphs.DrawLine(MyPen, MyColX(2), VerticalPosition, MyColX(2), VerticalPosition + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 4))
        MyGraphs.DrawLine(MyPen, MyColX(2) + 70, VerticalPosition, MyColX(2) + 70, VerticalPosition + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 4))

        'print Summary Table 
        MyGraphs.DrawString(My.Resources.Language.Prt_Workdays & ":", My10BFont, BrushBlack, MyX + 1, VerticalPosition + 1)
        MyGraphs.DrawString(My.Resources.Language.Prt_Holidays & ":", My10BFont, BrushBlack, MyX + 1, VerticalPosition + 1 + (MyGraphs.MeasureString("T", My10Font).Height + 2))
        MyGraphs.DrawString(My.Resources.Language.Prt_SickDays & ":", My10BFont, BrushBlack, MyX + 1, VerticalPosition + 1 + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 2))
        MyGraphs.DrawString(My.Resources.Language.Prt_ShortTimeWorkDays & ":", My10BFont, BrushBlack, MyX + 1, VerticalPosition + 1 + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 3))

        ' Values are right-aligned one unit inside the value column's right border.
        MyGraphs.DrawString(WorkDays.ToString, My10BFont, BrushBlack, (MyColX(2) + 69) - MyGraphs.MeasureString(WorkDays.ToString, My10BFont).Width, VerticalPosition + 1)
        ' Holidays show the days taken this month, then the result of GetRemainingHolidays for the
        ' same month and year, both to one decimal.
        PrintText = Format(HolidayDays, "0.0") & "/" & Format(GetRemainingHolidays(PrintMonth, PrintYear, 0), "0.0")
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(2) + 69) - MyGraphs.MeasureString(PrintText, My10BFont).Width, VerticalPosition + 1 + (MyGraphs.MeasureString("T", My10Font).Height + 2))
        PrintText = SickDays.ToString
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(2) + 69) - MyGraphs.MeasureString(PrintText, My10BFont).Width, VerticalPosition + 1 + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 2))
        PrintText = ShortDays.ToString
        MyGraphs.DrawString(PrintText, My10BFont, BrushBlack, (MyColX(2) + 69) - MyGraphs.MeasureString(PrintText, My10BFont).Width, VerticalPosition + 1 + ((MyGraphs.MeasureString("T", My10Font).Height + 2) * 3))

        ' Draws the top line of each of the four summary rows; their bottom edge is the frame's
        ' bottom line.
        For i = 0 To 3
            MyGraphs.DrawLine(MyPen, MyX, VerticalPosition, MyColX(2) + 70, VerticalPosition)
            VerticalPosition += MyGraphs.MeasureString("T", My10Font).Height + 2
        Next

        'Print Now Date
        PrintText = Now.ToLongDateString
        ' The current date and the signature label sit in the Note column at fixed distances of 80
        ' and 40 units above the frame's bottom edge.
        MyGraphs.DrawString(PrintText, My10Font, BrushBlack, MyColX(12) + 1, MyY + MyWidth - 80)
        PrintText = My.Resources.Language.Prt_Signature & ":"
        MyGraphs.DrawString(PrintText, My12Font, BrushBlack, MyColX(12) + 1, MyY + MyWidth - 40)

        'print Signature Line
        MyGraphs.DrawLine(MyPen, MyColX(12), MyY + MyWidth - 20, MyX + MyHight - 10, MyY + MyWidth - 20)


        ' The user's name is printed small just below the signature line, which lies 20 units
        ' above the frame's bottom.
        PrintText = AppDataSet.User.Rows(0).Item("User_Name").ToString
        MyGraphs.DrawString(PrintText, My7Font, BrushBlack, MyColX(12) + 110, MyY + MyWidth - 18)

        ' The report is always a single page, so rows reaching past the bottom are not carried to
        ' another page.
        e.HasMorePages = False

        ' Fonts, the pen and the brushes are created anew on every PrintPage call, so they are
        ' released here.
        My7Font.Dispose()
        My10Font.Dispose()
        My10BFont.Dispose()
        My12Font.Dispose()
        My18Font.Dispose()
        MyPen.Dispose()
        BrushBlack.Dispose()
        BrushRed.Dispose()

    End Sub

#End Region

End Class
