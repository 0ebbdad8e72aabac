' Builds a two-chart analysis of travel expenses for one selected year, using the in-memory
' AppDataSet tables. OnLoad fills the year list and creates the series, titles and styling.
' UpdateAnalysis then clears and refills only the points, so it depends on OnLoad having run
' first. For each month, and for the whole year, it sums the flat rate plus both reduction columns
' from Expenses, and receipt amounts from Documents split by Do_Kind 0, 1 and 2. The monthly chart
' stacks these four sums under a total line, the yearly pie shows the same four sums as colored
' slices, and picking another year reruns UpdateAnalysis.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class UcExpensesAnalysis

    '*********
    '* Methoden
    '*********

    '----------
    'Diagramme aktualisieren
    '----------
    Public Sub UpdateAnalysis()
        ' Every point is recomputed from AppDataSet on each call, so calling it again after data
        ' changes refreshes both charts. CmbYear.Text must parse as a year, since CInt is applied
        ' to it directly.
        Dim EpDateBegin, EpDateEnd As Date
        Dim Result As Object
        ' EpFlatrate collects the flat rate plus both reductions, while the Do* values hold
        ' receipt sums per Do_Kind; each sum is converted with CSng.
        Dim EpFlatrate, DoHotel, DoVehicle, DoOther As Single

        '=====================
        'Monatsdiagramm füllen
        '=====================
        With ChtAnalysisMonthly
            ' BeginInit/EndInit bracket the point changes. Series indices 0 to 4 and Titles(0)
            ' must already exist, as created in OnLoad.
            .BeginInit()
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()
            .Series(3).Points.Clear()
            .Series(4).Points.Clear()
            .Titles(0).Text = My.Resources.Language.Cht_TravelingExpenses & " " & CmbYear.Text
            For Month As Integer = 1 To 12
                'Pauschale und Gekürzte Kosten abrufen
                EpFlatrate = 0.0
                EpDateBegin = New Date(CInt(CmbYear.Text), Month, 1)
                ' DateSerial with day 0 rolls back to the last day of the previous month, so this
                ' is the month's last day: month 2 of 2024 gives DateSerial(2024, 3, 0) = 29 Feb
                ' 2024, and month 12 gives DateSerial(y, 13, 0) = 31 Dec. Both bounds are
                ' inclusive in the filters below.
                EpDateEnd = DateSerial(CInt(CmbYear.Text), Month + 1, 0)
                ' DataTable.Compute returns DBNull when no row matches the filter, so each result
                ' is converted only when it isn't DBNull and the sum otherwise stays 0. Dates
                ' enter the filter as quoted short date strings of the current culture.
                Result = AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
                If Not IsDBNull(Result) Then
                    EpFlatrate = CSng(Result)
                End If
                ' Both reductions are added onto the flat rate, so series 0 shows their combined
                ' amount.
                Result = AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
                If Not IsDBNull(Result) Then
                    EpFlatrate += CSng(Result)
                End If
                Result = AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
                If Not IsDBNull(Result) Then
                    EpFlatrate += CSng(Result)
                End If

                'Quittungen für Hotel abrufen
                DoHotel = 0.0
                ' Per the comments above each query, Do_Kind 0 counts as hotel, 1 as bus/rail and
                ' vehicle, and 2 as other. Receipts with any other Do_Kind appear in no sum.
                Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=0")
                If Not IsDBNull(Result) Then
                    DoHotel = CSng(Result)
                End If
                'Quittungen für Bus/Bahn und Kfz abrufen
                DoVehicle = 0.0
                Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=1")
                If Not IsDBNull(Result) Then
                    DoVehicle = CSng(Result)
                End If
                'Quittungen für Sonstiges abrufen
                DoOther = 0.0
                Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=2")
                If Not IsDBNull(Result) Then
                    DoOther = CSng(Result)
                End If
                ' Months whose four sums total zero or less get no point in any series, so the X
                ' axis lists only months with data. All five series get a point together, which
                ' keeps them index-aligned for stacking. Only series 0 carries the month name as
                ' its X value.
                If EpFlatrate + DoHotel + DoVehicle + DoOther > 0 Then
                    .Series(0).Points.AddXY(MonthName(Month, True), EpFlatrate)
                    .Series(1).Points.AddY(DoHotel)
                    .Series(2).Points.AddY(DoVehicle)
                    .Series(3).Points.AddY(DoOther)
                    ' Adding a one-element Double array creates a point whose Y is the month
                    ' total. For example, 120 flat + 80 hotel + 0 vehicle + 15 other gives 215,
                    ' drawn as a labeled marker on the line.
                    .Series(4).Points.Add(New Double() {EpFlatrate + DoHotel + DoVehicle + DoOther})
                End If
            Next
            .EndInit()
        End With

        '==================
        'Jahresdiagramm füllen
        '==================
        With ChtAnalysisYear
            .BeginInit()
            .Series(0).Points.Clear()

            EpDateBegin = New Date(CInt(CmbYear.Text), 1, 1)
            ' The range runs from 1 Jan to DateSerial(y, 13, 0), which is 31 Dec of the same year.
            EpDateEnd = DateSerial(CInt(CmbYear.Text), 13, 0)

            'Pauschale und Gekürzte Kosten abrufen
            Result = AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
            ' These are the same four sums as in the monthly loop, now taken over the whole year.
            EpFlatrate = 0.0
            If Not IsDBNull(Result) Then
                EpFlatrate = CSng(Result)
            End If
            Result = AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
            If Not IsDBNull(Result) Then
                EpFlatrate += CSng(Result)
            End If
            Result = AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & EpDateBegin.ToShortDateString & "' AND Ep_Date<='" & EpDateEnd.ToShortDateString & "'")
            If Not IsDBNull(Result) Then
                EpFlatrate += CSng(Result)
            End If

            'Quittungen für Hotel abrufen
            DoHotel = 0.0
            Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=0")
            If Not IsDBNull(Result) Then
                DoHotel = CSng(Result)
            End If
            'Quittungen für Bus/Bahn und Kfz abrufen
            DoVehicle = 0.0
            Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=1")
            If Not IsDBNull(Result) Then
                DoVehicle = CSng(Result)
            End If
            'Quittungen für Sonstiges abrufen
            DoOther = 0.0
            Result = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & EpDateBegin.ToShortDateString & "' AND Do_Date<='" & EpDateEnd.ToShortDateString & "' AND Do_Kind=2")
            If Not IsDBNull(Result) Then
                DoOther = CSng(Result)
            End If
            ' Slices are added only for positive sums, so a category with nothing recorded has no
            ' slice. A positive flat rate is always the first point added, which is why index 0 is
            ' used to color it and pull it out of the pie.
            If EpFlatrate > 0 Then
                .Series(0).Points.AddY(EpFlatrate)
                .Series(0).Points(0).Color = Color.Green
                .Series(0).Points(0)("Exploded") = "True"
            End If
            If DoHotel > 0 Then
                .Series(0).Points.AddY(DoHotel)
                ' The other slices are colored through the last index, because their position
                ' depends on which earlier categories were skipped. Their colors match the monthly
                ' series, and they identify the categories, since the pie's legend is disabled.
                .Series(0).Points(.Series(0).Points.Count - 1).Color = Color.Blue
            End If
            If DoVehicle > 0 Then
                .Series(0).Points.AddY(DoVehicle)
                .Series(0).Points(.Series(0).Points.Count - 1).Color = Color.Yellow
            End If
            If DoOther > 0 Then
                .Series(0).Points.AddY(DoOther)
                .Series(0).Points(.Series(0).Points.Count - 1).Color = Color.Red
            End If
            .EndInit()
        End With
    End Sub


    '**********
    '* Ereignisse
    '**********

    '----------
    'Formular geladen
    '----------
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        ' All setup runs before MyBase.OnLoad, so the year list and the charts are ready before
        ' the Load event is raised.
        LabYear.Text = My.Resources.Language.App_Year & ":"

        'Jahre in der Auswahlliste eintragen
        If AppDataSet.Expenses.Rows.Count > 0 Then
            ' Every year from the first to the last expense date is listed, inclusive. The items
            ' are Integers, so the SelectedItem assignment below passes an Integer to match. With
            ' no expense rows, only the current year is offered.
            For Zeile As Integer = ModApplication.GetFirstExpensesDate.Year To GetLastExpensesDate.Year
                CmbYear.Items.Add(Zeile)
            Next
            ' SelectionChangeCommitted fires only on a user selection, so this assignment doesn't
            ' trigger UpdateAnalysis. The charts stay empty until UpdateAnalysis runs.
            CmbYear.SelectedItem = GetLastExpensesDate.Year
        Else
            CmbYear.Items.Add(Now.Year)
            CmbYear.SelectedIndex = 0
        End If
        TtExpensesAnalyses.SetToolTip(CmbYear, My.Resources.Language.ToolTip_AnalysisFilterYear)

        '-----------------------------
        'Monatsdiagramm initialisieren
        '-----------------------------
        With ChtAnalysisMonthly
            'Bereiche und Serien löschen
            .ChartAreas.Clear()
            ' Clearing and re-adding produces the series indices 0 to 4 that UpdateAnalysis writes
            ' to, and the order of the Add calls fixes which index holds which category.
            ' Legends(0) isn't cleared, so it must already exist.
            .Series.Clear()

            'Legende
            .Legends(0).BackColor = Color.Transparent

            ' Each series is bound to this area through the name "Expense".
            .ChartAreas.Add("Expense")

            .Series.Add("FlatRate")
            .Series(0).LegendText = My.Resources.Language.Cht_PaidChagesFlat
            .Series.Add("Hotel")
            .Series(1).LegendText = My.Resources.Language.Cht_HotelCosts
            .Series.Add("Kfz")
            .Series(2).LegendText = My.Resources.Language.Cht_VehicleCosts
            .Series.Add("Sonst")
            .Series(3).LegendText = My.Resources.Language.Cht_OtherCosts
            .Series.Add("Gesamt")
            .Series(4).LegendText = My.Resources.Language.Cht_TotalCost

            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
            .TextAntiAliasingQuality = TextAntiAliasingQuality.High

            .BackColor = Color.Transparent
            .BackSecondaryColor = Color.Transparent
            .BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DashedHorizontal
            .BackGradientStyle = GradientStyle.DiagonalRight
            .BorderlineColor = Color.Transparent
            .BorderlineDashStyle = ChartDashStyle.DashDot
            .BorderlineWidth = 1

            .Titles.Clear()
            .Titles.Add("Titel")
            .Titles(0).Font = New Font("Microsoft Sans Serif", 16, FontStyle.Regular)
            .Titles(0).ForeColor = Color.Black
            .Titles(0).BackColor = Color.Transparent
            .Titles(0).BorderColor = Color.Transparent
            .Titles(0).Alignment = ContentAlignment.BottomCenter

            'ChartArea
            .ChartAreas(0).Area3DStyle.Enable3D = False
            .ChartAreas(0).BackColor = Color.Transparent
            .ChartAreas(0).AlignmentOrientation = DataVisualization.Charting.AreaAlignmentOrientations.Vertical
            .ChartAreas(0).AxisX.Title = My.Resources.Language.Cht_Month
            .ChartAreas(0).AxisY.Title = "EURO"
            ' An interval of 1 labels every column, one for each month that has data.
            .ChartAreas(0).AxisX.Interval = 1

            'Series
            .Series(0).ChartArea = "Expense"
            ' Series 0 to 3 are stacked columns, so each month's column height is the sum of its
            ' four categories, and series 4 plots that same sum as a line.
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            .Series(0).BorderColor = Color.Gray
            .Series(0)("DrawingStyle") = "Cylinder"
            .Series(0).Color = Color.Green
            .Series(0).IsValueShownAsLabel = False
            ' #VAL is the chart keyword for the point's Y value, shown in the tooltip with two
            ' decimals and a euro sign.
            .Series(0).ToolTip = "#VAL{0.00 €}"
            .Series(0).ShadowOffset = 10

            .Series(1).ChartArea = "Expense"
            .Series(1).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            .Series(1).BorderColor = Color.Gray
            .Series(1)("DrawingStyle") = "Cylinder"
            .Series(1).Color = Color.Blue
            .Series(1).IsValueShownAsLabel = False
            .Series(1).ToolTip = "#VAL{0.00 €}"
            .Series(1).ShadowOffset = 10

            .Series(2).ChartArea = "Expense"
            .Series(2).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            .Series(2).BorderColor = Color.Gray
            .Series(2)("DrawingStyle") = "Cylinder"
            .Series(2).Color = Color.Yellow
            .Series(2).IsValueShownAsLabel = False
            .Series(2).ToolTip = "#VAL{0.00 €}"
            .Series(2).ShadowOffset = 10

            .Series(3).ChartArea = "Expense"
            .Series(3).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            .Series(3).BorderColor = Color.Gray
            .Series(3)("DrawingStyle") = "Cylinder"
            .Series(3).Color = Color.Red
            .Series(3).IsValueShownAsLabel = False
            .Series(3).ToolTip = "#VAL{0.00 €}"
            .Series(3).ShadowOffset = 10

            .Series(4).ChartArea = "Expense"
            ' Series 4 shares the same area as a line, and its labeled circle markers display the
            ' month totals.
            .Series(4).ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series(4).BorderWidth = 3
            .Series(4).Color = Color.Brown
            .Series(4).BorderColor = Color.Black
            .Series(4).IsValueShownAsLabel = True
            .Series(4).LabelFormat = "0.00 €"
            .Series(4).LabelBackColor = Color.Transparent
            .Series(4).MarkerStyle = MarkerStyle.Circle
            .Series(4).MarkerSize = 10
        End With

        '--------------------------
        'Jahresdiagramm initialisieren
        '--------------------------
        With ChtAnalysisYear
            'Titel löschen
            .Titles.Clear()

            'Allgemein
            .BackColor = Color.Transparent

            'ChartArea
            .ChartAreas(0).BackColor = Color.Transparent
            ' The year chart uses ChartAreas(0) and Legends(0) without adding them, so both must
            ' already exist on the control.
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 40
            .ChartAreas(0).Area3DStyle.Rotation = -90
            .ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Realistic
            .ChartAreas(0).Area3DStyle.PointDepth = 200

            'Legende
            .Legends(0).Enabled = False

            'Serie
            .Series.Clear()
            .Series.Add("EXP")
            ' This single pie series receives up to four slices from UpdateAnalysis, which also
            ' colors each one. Values appear only in tooltips, since labels are off.
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .Series(0).BorderWidth = 1
            .Series(0).BorderColor = Color.Gray
            .Series(0).IsValueShownAsLabel = False
            .Series(0).LabelFormat = "0.00 €"
            .Series(0).LabelBackColor = Color.White
            .Series(0).LabelForeColor = Color.Black
            .Series(0).ToolTip = "#VAL{0.00 €}"
        End With

        MyBase.OnLoad(e)
    End Sub

    '----------
    'Filter geändert
    '----------
    Private Sub CmbYear_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbYear.SelectionChangeCommitted
        ' Rebuilds both charts for the newly chosen year. This fires only when the user commits a
        ' selection.
        UpdateAnalysis()
    End Sub

    '----------
    'Monatsdiagramm wurde angeklickt
    '----------
    Private Sub ChtAnalysisMonthly_Click(sender As Object, e As EventArgs) Handles ChtAnalysisMonthly.Click
        ' Raises the user control's own Click event, so code handling the control's Click also
        ' receives clicks made on the monthly chart.
        MyBase.OnClick(e)
    End Sub
End Class
