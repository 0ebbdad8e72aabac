' Shows one year of work time as two charts. The monthly chart stacks regular hours, overtime and
' surcharge per month, with lines for worked and paid hours; the pie shows the year's totals.
' OnLoad fills the year list from the first to the last recorded work date and creates the series
' in a fixed order. UpdateAnalysis relies on those series indexes to clear and refill the points.
' It sums the WorkTime table month by month for the year in CmbYear, and committing a new year in
' the list reruns it.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class UcWorktimeAnalysis

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Rebuilds both charts for the year in CmbYear, so OnLoad must already have created the series
    ''' and title it indexes into.
    ''' </summary>
    Public Sub UpdateAnalysis()
        ' BeginInit and EndInit wrap the point changes so the chart handles all twelve months as
        ' one update.
        ChtAnalysisMonthly.BeginInit()
        ' The series indexes 0 to 4 follow the order in which OnLoad adds the series.
        ChtAnalysisMonthly.Series(0).Points.Clear()    'Regular_Hours
        ChtAnalysisMonthly.Series(1).Points.Clear()    'Overtime
        ChtAnalysisMonthly.Series(2).Points.Clear()    'Zuschlag
        ChtAnalysisMonthly.Series(3).Points.Clear()    'Total_Hours
        ChtAnalysisMonthly.Series(4).Points.Clear()    'Hours_Real
        ' Title item 0 is the single title that OnLoad adds to this chart.
        ChtAnalysisMonthly.Titles.Item(0).Text = My.Resources.Language.Cht_WorkingHours & " " & CmbYear.Text

        Dim AnalysisFromQuery As DateTime
        Dim AnalysisToQuery As DateTime

        Dim PeriodMonth As Object, OvertimeMonth As Object, PeriodReal As Object
        ' These yearly accumulators are locals, so each call starts again from zero.
        Dim RegularTotal As Single, OvertimeYear As Single, Zuschlag As Single
        For Month As Integer = 1 To 12
            ' CmbYear.Text holds the selected year and is converted to Integer for the date.
            AnalysisFromQuery = New DateTime(CmbYear.Text, Month, 1)
            ' Day 0 rolls back to the last day of the previous month, so this is the month's last
            ' day, e.g. month 2 of 2024 gives 29 Feb and month 12 gives 31 Dec.
            AnalysisToQuery = DateSerial(CmbYear.Text, Month + 1, 0)

            ' Compute returns DBNull when no row falls in the date range, which the check below
            ' relies on.
            PeriodMonth = ModApplication.AppDataSet.WorkTime.Compute("SUM(Wt_Hours)", "Wt_Date>='" & AnalysisFromQuery.ToShortDateString & "' AND Wt_Date<='" & AnalysisToQuery.ToShortDateString & "'")
            OvertimeMonth = ModApplication.AppDataSet.WorkTime.Compute("SUM(Wt_OverHrs)", "Wt_Date>='" & AnalysisFromQuery.ToShortDateString & "' AND Wt_Date<='" & AnalysisToQuery.ToShortDateString & "'")
            PeriodReal = ModApplication.AppDataSet.WorkTime.Compute("SUM(Wt_HrsReal)", "Wt_Date>='" & AnalysisFromQuery.ToShortDateString & "' AND Wt_Date<='" & AnalysisToQuery.ToShortDateString & "'")
            ' A month without work-time rows adds no point to any series. Only series 0 uses AddXY
            ' with the month name, so the other series line up with it purely by point order.
            If Not (IsDBNull(PeriodMonth)) AndAlso Not (IsDBNull(OvertimeMonth)) Then
                If CType(OvertimeMonth, Single) > 0 Then
                    ' Overtime is part of the month's hours, so it is removed from the regular
                    ' part. With 170 hours and 10 overtime, the stack shows 160 regular and 10
                    ' overtime, and its top stays at 170.
                    ChtAnalysisMonthly.Series(0).Points.AddXY(MonthName(Month, True), CType(PeriodMonth, Single) - CType(OvertimeMonth, Single))         'Regular_Hours
                    ChtAnalysisMonthly.Series(1).Points.AddY(CType(OvertimeMonth, Single))                                 'Overtime
                    RegularTotal = RegularTotal + CType(PeriodMonth, Single) - CType(OvertimeMonth, Single)
                    OvertimeYear = OvertimeYear + CType(OvertimeMonth, Single)
                Else
                    ChtAnalysisMonthly.Series(0).Points.AddXY(MonthName(Month, True), CType(PeriodMonth, Single))         'Regular_Hours
                    ' A zero point keeps this series aligned with series 0.
                    ChtAnalysisMonthly.Series(1).Points.AddY(0)                                                           'Overtime
                    RegularTotal = RegularTotal + CType(PeriodMonth, Single)
                End If

                ' Surcharge is paid minus worked hours, shown only when positive. With 175 paid
                ' and 170 worked, 5 is stacked above the month's total.
                If CType(PeriodReal, Double) - CType(PeriodMonth, Double) > 0 Then
                    ChtAnalysisMonthly.Series(2).Points.AddY(CType(PeriodReal, Double) - CType(PeriodMonth, Double))                     'Zuschlag
                    Zuschlag = Zuschlag + CType(PeriodReal, Single) - CType(PeriodMonth, Single)
                Else
                    ChtAnalysisMonthly.Series(2).Points.AddY(0)                                                           'Zuschlag
                End If

                ' The worked-hours line equals the top of the regular plus overtime stack.
                ChtAnalysisMonthly.Series(3).Points.AddY(CType(PeriodMonth, Single))                                      'Total_Hours
                ChtAnalysisMonthly.Series(4).Points.AddY(CType(PeriodReal, Single))                                       'Hours_Real
            End If
        Next
        ChtAnalysisMonthly.EndInit()

        ChtAnalysisYear.BeginInit()
        ' The pie has one series, whose points are regular hours, then overtime if any, then
        ' surcharge if any.
        ChtAnalysisYear.Series(0).Points.Clear()
        If OvertimeYear > 0 Then
            ChtAnalysisYear.Series(0).Points.AddY(RegularTotal)
            ChtAnalysisYear.Series(0).Points.AddY(OvertimeYear)
            ChtAnalysisYear.Series(0).Points(1).Color = Color.Blue
        Else
            ChtAnalysisYear.Series(0).Points.AddY(RegularTotal)
        End If
        ' Point 0 exists in both branches, so colouring it here is valid even when there is no
        ' overtime.
        ChtAnalysisYear.Series(0).Points(0).Color = Color.Green

        If Zuschlag > 0 Then
            ChtAnalysisYear.Series(0).Points.AddY(Zuschlag)
            ' Surcharge can be the second or third point, so it is found as the last one. It uses
            ' the same beige as monthly series 2 and is pulled out of the pie.
            ChtAnalysisYear.Series(0).Points(ChtAnalysisYear.Series(0).Points.Count - 1).Color = Color.FromArgb(230, 220, 180)
            ChtAnalysisYear.Series(0).Points(ChtAnalysisYear.Series(0).Points.Count - 1)("Exploded") = "True"
        End If
        ChtAnalysisYear.EndInit()
    End Sub

    ''' <summary>
    ''' Fills the year list and builds both charts' series and styling before the base Load event.
    ''' It does not draw any data itself.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        LabYear.Text = My.Resources.Language.App_Year & ":"

        ' With rows present, every year from the first to the last work date is listed, including
        ' years without entries.
        If ModApplication.AppDataSet.WorkTime.Rows.Count > 0 Then
            Dim IStartYear As Integer = ModApplication.GetFirstWorktimeDate.Year
            Dim IEndYear As Integer = ModApplication.GetLastWorktimeDate.Year
            For NewYear As Integer = IStartYear To IEndYear
                CmbYear.Items.Add(NewYear)
            Next
            ' A programmatic selection does not raise SelectionChangeCommitted, so the charts stay
            ' empty until UpdateAnalysis is called.
            CmbYear.SelectedItem = ModApplication.GetLastWorktimeDate.Year
        Else
            ' With no work time yet, the current year is the only choice.
            CmbYear.Items.Add(Now.Year)
            CmbYear.SelectedIndex = 0
        End If
        TtWorktimeAnalysis.SetToolTip(CmbYear, My.Resources.Language.ToolTip_AnalysisFilterYear)

        With ChtAnalysisMonthly
            .ChartAreas.Clear()
            ' Areas and series are cleared and rebuilt so their names and indexes are exactly
            ' those UpdateAnalysis expects. Legend 0 is not cleared and must already exist.
            .Series.Clear()

            .Legends(0).BackColor = Color.Transparent

            .ChartAreas.Add("ReportHours")

            .Series.Add("Regular_Hours")
            .Series(0).LegendText = My.Resources.Language.Cht_RegularHours

            .Series.Add("Overtime")
            .Series(1).LegendText = My.Resources.Language.Cht_Overtime

            .Series.Add("Zuschlag")
            .Series(2).LegendText = My.Resources.Language.Cht_Surcharge

            .Series.Add("Total_Hours")
            .Series(3).LegendText = My.Resources.Language.Cht_WorkedHours

            .Series.Add("Hours_Real")
            .Series(4).LegendText = My.Resources.Language.Cht_PaidHours

            .AntiAliasing = AntiAliasingStyles.All
            .TextAntiAliasingQuality = TextAntiAliasingQuality.High

            .BackColor = Color.Transparent
            .BackSecondaryColor = Color.Transparent
            .BackHatchStyle = ChartHatchStyle.DashedHorizontal
            .BackGradientStyle = GradientStyle.DiagonalRight

            .BorderlineColor = Color.Transparent
            .BorderlineDashStyle = ChartDashStyle.DashDot
            .BorderlineWidth = 1

            .Titles.Clear()
            .Titles.Add("Working_Hours")
            .Titles.Item(0).Font = New Font("Microsoft Sans Serif", 16, FontStyle.Regular)
            .Titles.Item(0).ForeColor = Color.Black
            .Titles.Item(0).BackColor = Color.Transparent
            .Titles.Item(0).BorderColor = Color.Transparent
            .Titles.Item(0).Alignment = ContentAlignment.BottomCenter

            .ChartAreas(0).Area3DStyle.Enable3D = False

            .ChartAreas(0).BackColor = Color.Transparent
            .ChartAreas(0).AlignmentOrientation = AreaAlignmentOrientations.Vertical

            .ChartAreas(0).AxisX.Title = My.Resources.Language.Cht_Month
            .ChartAreas(0).AxisY.Title = My.Resources.Language.Cht_Hours
            .ChartAreas(0).AxisX.Interval = 1

            .Series(0).ChartArea = "ReportHours"
            .Series(0).ChartType = SeriesChartType.StackedColumn
            .Series(0).BorderColor = Color.Gray
            ' The custom attribute draws each column segment as a cylinder.
            .Series(0)("DrawingStyle") = "Cylinder"
            .Series(0).Color = Color.Green
            .Series(0).IsValueShownAsLabel = False
            ' The #VAL keyword shows the point's Y value in the tooltip with the given number
            ' format.
            .Series(0).ToolTip = "#VAL{0.0#}"
            .Series(0).ShadowOffset = 10

            .Series(1).ChartArea = "ReportHours"
            .Series(1).ChartType = SeriesChartType.StackedColumn
            .Series(1).BorderColor = Color.Gray
            .Series(1)("DrawingStyle") = "Cylinder"
            .Series(1).Color = Color.Blue
            .Series(1).IsValueShownAsLabel = False
            .Series(1).ToolTip = "#VAL{0.0#}"
            .Series(1).ShadowOffset = 10

            .Series(2).ChartArea = "ReportHours"
            .Series(2).ChartType = SeriesChartType.StackedColumn
            .Series(2).BorderColor = Color.Gray
            .Series(2)("DrawingStyle") = "Cylinder"
            .Series(2).Color = Color.FromArgb(230, 220, 180)
            .Series(2).IsValueShownAsLabel = False
            ' Surcharge uses up to four decimals in its tooltip, and the paid-hours labels below
            ' do the same.
            .Series(2).ToolTip = "#VAL{0.0###}"
            .Series(2).ShadowOffset = 10

            .Series(3).ChartArea = "ReportHours"
            ' Both lines share the area with the stacked columns and mark one value per month.
            .Series(3).ChartType = SeriesChartType.Line         'Bar, FastLine In 3D not available
            .Series(3).BorderWidth = 3
            .Series(3).MarkerStyle = MarkerStyle.Circle

            .Series(3).BorderColor = Color.Black
            .Series(3).Color = Color.Brown
            .Series(3).XValueType = ChartValueType.String
            .Series(3).YValueType = ChartValueType.Single
            .Series(3).IsValueShownAsLabel = True
            .Series(3).LabelBackColor = Color.Transparent
            .Series(3).LabelForeColor = Color.Black
            .Series(3).LabelFormat = "0.0#"
            .Series(3).MarkerSize = 10

            .Series(4).ChartArea = "ReportHours"
            .Series(4).ChartType = SeriesChartType.Line         'Bar, FastLine In 3D not available
            .Series(4).BorderWidth = 3
            .Series(4).MarkerStyle = MarkerStyle.Circle

            .Series(4).BorderColor = Color.Black
            .Series(4).Color = Color.RosyBrown
            .Series(4).XValueType = ChartValueType.String
            .Series(4).YValueType = ChartValueType.Single
            .Series(4).IsValueShownAsLabel = True
            .Series(4).LabelBackColor = Color.Transparent
            .Series(4).LabelForeColor = Color.Black
            .Series(4).LabelFormat = "0.0###"
            .Series(4).MarkerSize = 10
        End With

        ' This chart keeps its existing ChartAreas(0) and Legends(0), so both must already be
        ' present.
        With ChtAnalysisYear
            .Titles.Clear()

            .BackColor = Color.Transparent
            .ChartAreas(0).BackColor = Color.Transparent

            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 40
            .ChartAreas(0).Area3DStyle.Rotation = -90        '-90 => From Top
            .ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Realistic
            .ChartAreas(0).Area3DStyle.PointDepth = 200

            ' The legend is hidden, and the pie's parts are told apart only by their colours.
            .Legends(0).Enabled = False
            .Series.Clear()
            .Series.Add("WKH")

            .Series(0).ChartType = SeriesChartType.Pie       '3D not available for bar charts
            .Series(0).BorderWidth = 1
            .Series(0).BorderColor = Color.Gray
            .Series(0).IsValueShownAsLabel = False
            .Series(0).LabelFormat = "0.00##"
            .Series(0).LabelBackColor = Color.White
            .Series(0).LabelForeColor = Color.Black
            .Series(0).ToolTip = "#VAL{0.00##}"
        End With


        ' The base OnLoad runs last, so Load handlers see the configured charts and year list.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Only a user's committed choice in the list triggers a recalculation.
    ''' </summary>
    Private Sub CmbYear_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbYear.SelectionChangeCommitted
        UpdateAnalysis()
    End Sub

    ''' <summary>
    ''' A click on the monthly chart is passed on as a click on this control.
    ''' </summary>
    Private Sub ChtAnalysisMonthly_Click(sender As Object, e As EventArgs) Handles ChtAnalysisMonthly.Click
        MyBase.OnClick(e)
    End Sub
End Class
