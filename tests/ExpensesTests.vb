' Drives the expense views of the running program end to end, as a user would, on a data set that
' StartWithExpenses fills and accepts before the main form is built. Every test starts from that
' fixture. It then acts on controls found by name with Field, opening views with Open or the
' FrmEditExpenses dialog with InDialog. Afterwards it checks both what grids and labels show and
' what the data set rows hold. Modal windows are answered by callbacks registered with WhenShown
' before the click that opens them, because that click does not return while the window is open.
Imports System.Drawing.Printing

''' <summary>Jobs 18 to 24: expense recording, travel days, exchange rates, report, rates, analysis.</summary>
Public Class ExpensesTests
    ''' <summary>First day of the current month; the dialog suggests days after the last entry of this month.</summary>
    Private ReadOnly Day1 As Date = DateSerial(Now.Year, Now.Month, 1)

    ''' <summary>
    ''' Starts the program on a data file with expense rates (1 Deutschland, home; 2 USA, 10 %
    ''' extra), the server's flat rates, and two travel days: day 1 in Germany with a hotel paid
    ''' privately and a taxi paid by Visa, day 2 in the USA with both deductions.
    ''' </summary>
    Private Function StartWithExpenses() As FrmMain
        ' Row ids are fixed because tests look rows up by them, such as FindByEx_Id(1),
        ' FindByDo_Id(3) and AddReceipt(3, ...) in Job20, which relies on receipts 1 and 2 being
        ' taken already.
        ResetProgram()
        AppDataSet.ExpenseRates.AddExpenseRatesRow(1, "Deutschland", "EUR", 14, 28, 0, True)
        AppDataSet.ExpenseRates.AddExpenseRatesRow(2, "USA", "USD", 40, 59, 10, False)
        ' Schweiz has no travel day; it sorts between Deutschland and USA in the rates list and
        ' supplies the CHF that a euro country shows in the exchange-rate window.
        AppDataSet.ExpenseRates.AddExpenseRatesRow(3, "Schweiz", "CHF", 43, 64, 0, False)
        ' The breakfast and reduction factors apply to the 24-hour rate: for the USA, -0.2 × 59 =
        ' -11.8 and -0.4 × 59 = -23.6, the values stored for day 2 below.
        AppDataSet.FlatRate.AddFlatRateRow(1, "Breakfast", -0.2F)
        AppDataSet.FlatRate.AddFlatRateRow(2, "Kilometre", 0.3F)
        AppDataSet.FlatRate.AddFlatRateRow(3, "Reduction", -0.4F)
        ' Day 1 runs from 800 to 2400 in Germany at 14; day 2 runs from 0 to 2400, a full day in
        ' the USA, at 59 × 1.1 = 64.9 with both deductions, and the last argument is the flat rate
        ' after the extra.
        AppDataSet.Expenses.AddExpensesRow(Day1, 800, 2400, "Kunde Berlin", 1, 14, 0, 0, 14)
        AppDataSet.Expenses.AddExpensesRow(Day1.AddDays(1), 0, 2400, "Messe Las Vegas", 2, 59, -11.8F, -23.6F, 64.9F)
        ' Receipt 1 is a hotel (kind 0) paid privately (payment 1) for 100, and receipt 2 a
        ' vehicle cost (kind 1) paid by Visa (payment 0) for 30, both on day 1.
        AddReceipt(1, Day1, 0, 1, 100)
        AddReceipt(2, Day1, 1, 0, 30)
        ' Accepting marks the fixture as unchanged, so only what a test does afterwards counts as
        ' a change.
        AppDataSet.AcceptChanges()
        Dim Main As FrmMain = New TestApplication().CreateMainForm()
        Main.Show()
        Pump()
        Open(Main, NavigationEventArgs.EventResult.Expenses)
        Return Main
    End Function

    ''' <summary>
    ''' The receipt is linked to its day through FindByEp_Date, so D must equal an existing Ep_Date
    ''' exactly, as Day1 and Day1.AddDays(n) do.
    ''' </summary>
    Private Shared Sub AddReceipt(Id As Short, D As Date, Kind As Byte, Payment As Byte, Amount As Single)
        AppDataSet.Documents.AddDocumentsRow(Id, AppDataSet.Expenses.FindByEp_Date(D), "Receipt " & Id, Kind, Payment, Amount)
    End Sub

    Private Shared Function Grid(Main As FrmMain) As DataGridView
        Return Field(Of DataGridView)(Main.MyExpenses, "DgvExpenses")
    End Function

    Private Shared Function Text(Owner As Object, Name As String) As String
        Return Field(Of Control)(Owner, Name).Text
    End Function

    ''' <summary>
    ''' LinkLabel has no public way to raise LinkClicked, so the protected OnLinkClicked is invoked
    ''' with the label's first link, which runs the form's handlers as a real click would.
    ''' </summary>
    Private Shared Sub ClickLink(Owner As Object, Name As String)
        Dim Link As LinkLabel = Field(Of LinkLabel)(Owner, Name)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    ''' <summary>
    ''' Types a value into a grid cell as a user does, through its editing control; a message box
    ''' shown for a refused value is closed and fails the test.
    ''' </summary>
    Private Shared Sub TypeCell(G As DataGridView, Row As Integer, Column As Integer, Value As String)
        ' Making the cell current and beginning the edit creates the editing control; setting its
        ' Text is what typing would do.
        G.CurrentCell = G.Rows(Row).Cells(Column)
        G.BeginEdit(True)
        G.EditingControl.Text = Value
        Dim Refused As Boolean
        ' EndEdit runs the grid's validation, and a modal message box shown there keeps control
        ' inside its own loop, where this 50 ms timer still ticks, records the refusal and closes
        ' the box so EndEdit can return.
        Using Tim As New Timer With {.Interval = 50}
            AddHandler Tim.Tick, Sub()
                                     For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(M) M.GetType().Name = "MessageBoxForm").ToList()
                                         Refused = True
                                         F.Close()
                                     Next
                                 End Sub
            ' The timer is started before EndEdit so it is already ticking when a box blocks; the
            ' Using disposes it afterwards, so it cannot close boxes shown later.
            Tim.Start()
            G.EndEdit()
        End Using
        Assert.False(Refused, Value & " was refused")
    End Sub

    ''' <summary>Shows FrmEditExpenses through the view's New or Edit button and runs the user's steps in it.</summary>
    Private Shared Sub InDialog(Main As FrmMain, Button As String, Steps As Action(Of FrmEditExpenses))
        ' The steps run inside the dialog's modal loop, so an exception there would not reach the
        ' test; it is kept in Failure and rethrown once the click has returned.
        Dim Shown As Boolean
        Dim Failure As Exception = Nothing
        WhenShown("FrmEditExpenses", Sub(F)
                                         Shown = True
                                         Try
                                             Steps(CType(F, FrmEditExpenses))
                                         Catch Ex As Exception
                                             Failure = Ex
                                         End Try
                                         ' Closing a dialog the steps left open ends the modal
                                         ' loop, so Click returns even after a failed step.
                                         If F.Visible Then F.Close()
                                     End Sub)
        Click(Main.MyExpenses, Button)
        ' ExceptionDispatchInfo rethrows with the original stack trace, so a failing assertion
        ' points into the steps.
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
        ' This fails if the button did not open the dialog at all.
        Assert.True(Shown)
    End Sub

    <Fact>
    Public Sub Job18_BrowseMonthShowsDaysReceiptsAndTotals()
        Using Main As FrmMain = StartWithExpenses()
            ' A day one month back is added after start; the grid of the current month still lists
            ' only the fixture's two days.
            AppDataSet.Expenses.AddExpensesRow(Day1.AddMonths(-1), 800, 1600, "Vormonat", 1, 14, 0, 0, 14)
            Pump()
            Dim G As DataGridView = Grid(Main)
            Assert.Equal(2, G.Rows.Count)
            ' Column 1 shows the start time from 800. The payback in column 12 is 14 + 100 = 114,
            ' day 1's flat rate plus its privately paid hotel receipt.
            Assert.Equal("08:00", G.Rows(0).Cells(1).FormattedValue)
            Assert.Equal("100.00", G.Rows(0).Cells(6).FormattedValue)   ' hotel, private
            Assert.Equal("30.00", G.Rows(0).Cells(9).FormattedValue)    ' vehicle, Visa
            Assert.Equal("114.00", G.Rows(0).Cells(12).FormattedValue)  ' payback
            ' 143.50 is the flat rates 78.90 minus deductions of 35.40, plus the 100 paid
            ' privately; the 30 paid by Visa is not paid out.
            Assert.Equal("143.50 €", Text(Main.MyExpenses, "LabValuePayout"))

            Dim Month As ComboBox = Field(Of ComboBox)(Main.MyExpenses, "CmbFilterMonth")
            ' Month indexes count from 0, so month n sits at index n - 1. In January the previous
            ' month is 12 (index 11) of the year before, which is why the year is changed too.
            Month.SelectedIndex = Day1.AddMonths(-1).Month - 1
            If Day1.Month = 1 Then Field(Of ComboBox)(Main.MyExpenses, "CmbFilterYear").SelectedItem = Day1.Year - 1
            Pump()
            Assert.Equal("Vormonat", G.Rows(0).Cells(3).FormattedValue)
            Assert.Equal(1, G.Rows.Count)
            ' TsmiFilterToday returns the filter to the current month, bringing back both fixture
            ' days.
            Click(Main.MyExpenses, "TsmiFilterToday")
            Pump()
            Assert.Equal(2, G.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Job19_RecordTravelDaysWithReceiptsSaveNewThenSaveClose()
        Using Main As FrmMain = StartWithExpenses()
            ' The last entry of the month is day 2, so the dialog suggests Day1 + 2.
            InDialog(Main, "WtbNew", Sub(F)
                                         Assert.Equal(Day1.AddDays(2), Field(Of DateTimePicker)(F, "DtpDate").Value.Date)
                                         Field(Of TextBox)(F, "TxtPurpose").Text = "Kunde Zürich"
                                         Click(F, "WtbNextTap")
                                         ' Page 2 opens on the home country's rates.
                                         Assert.Equal("28.00 €", Text(F, "LabBigFlatRateValue1"))
                                         ' SelectedValue is the rate id as a Short; 2S selects the
                                         ' USA.
                                         Field(Of ComboBox)(F, "CmbCountry").SelectedValue = 2S
                                         Field(Of CheckBox)(F, "ChbBreakfast").Checked = True
                                         Click(F, "WtbNextTap")
                                         Dim Docs As DataGridView = Field(Of DataGridView)(F, "DgvDocuments")
                                         ' Each WtbNew adds a documents row. The first keeps kind
                                         ' 0 (hotel), and the second is set to MyDocumentKinds(1),
                                         ' which gives the kinds {0, 1} checked below.
                                         Click(F, "WtbNew")
                                         TypeCell(Docs, 0, 1, "Hotel Zürich")
                                         TypeCell(Docs, 0, 4, "120.50")
                                         Click(F, "WtbNew")
                                         TypeCell(Docs, 1, 1, "Taxi")
                                         Docs.Rows(1).Cells(2).Value = MyDocumentKinds(1)
                                         ' An amount with the € sign, as shown or as the exchange-rate window copies it.
                                         TypeCell(Docs, 1, 4, "25.00 €")
                                         ' Save & new stores day 3 and opens day 4. Setting ClFrom
                                         ' to 0 makes day 4 a whole day, and the test expects 59 ×
                                         ' 1.1 = 64.9 for it.
                                         Click(F, "WtbSaveNew")
                                         Field(Of ClTimebox)(F, "ClFrom").TextTime = "0"
                                         Click(F, "WtbNextTap")
                                         Click(F, "WtbNextTap")
                                         Click(F, "WtbSaveClose")
                                     End Sub)
            Dim Day3 As DsWorktime.ExpensesRow = AppDataSet.Expenses.FindByEp_Date(Day1.AddDays(2))
            Assert.Equal(2S, Day3.Ep_RatesId)
            ' 44 = 40 × 1.1: day 3 is shorter than 24 hours, so the 8-hour rate applies with the
            ' USA's 10 % extra, while breakfast still takes -0.2 × 59 = -11.8.
            Assert.Equal(44.0F, Day3.Ep_FlatRate, 3)
            Assert.Equal(-11.8F, Day3.Ep_Reduction1, 3)
            Assert.Equal({120.5F, 25.0F}, Day3.GetDocumentsRows().Select(Function(D) D.Do_Amount))
            Assert.Equal({0, 1}, Day3.GetDocumentsRows().Select(Function(D) CInt(D.Do_Kind)))
            ' Save & new moved on a day; with the purpose kept, the country follows the last such day.
            Dim Day4 As DsWorktime.ExpensesRow = AppDataSet.Expenses.FindByEp_Date(Day1.AddDays(3))
            Assert.Equal(2S, Day4.Ep_RatesId)
            Assert.Equal(64.9F, Day4.Ep_FlatRate, 3)
            ' Four rows: the fixture's two days plus days 3 and 4.
            Assert.Equal(4, Grid(Main).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Job20_EditTravelDayThenDeleteItWithItsReceipts()
        Using Main As FrmMain = StartWithExpenses()
            Dim G As DataGridView = Grid(Main)
            ' Receipt 3 is on day 2, kind 2, paid privately, and is that day's only document, so
            ' it is row 0 in the dialog's document grid.
            AddReceipt(3, Day1.AddDays(1), 2, 1, 15)
            ' The current row selects the day WtbEdit opens; row 1 is day 2.
            G.CurrentCell = G.Rows(1).Cells(0)
            InDialog(Main, "WtbEdit", Sub(F)
                                          Click(F, "WtbNextTap")
                                          ' The stored country is selected again.
                                          Assert.Equal("USA", Field(Of ComboBox)(F, "CmbCountry").Text)
                                          Field(Of CheckBox)(F, "ChbReduction").Checked = False
                                          Click(F, "WtbNextTap")
                                          TypeCell(Field(Of DataGridView)(F, "DgvDocuments"), 0, 4, "17.50")
                                          Click(F, "WtbSaveClose")
                                      End Sub)
            ' Unchecking the reduction stores 0 instead of -23.6.
            Assert.Equal(0F, AppDataSet.Expenses.FindByEp_Date(Day1.AddDays(1)).Ep_Reduction2)
            Assert.Equal(17.5F, AppDataSet.Documents.FindByDo_Id(3).Do_Amount)
            ' The changed amount also reaches day 2's row in the view, in column 10.
            Assert.Equal("17.50", G.Rows(1).Cells(10).FormattedValue)

            G.CurrentCell = G.Rows(0).Cells(0)
            ' The delete confirmation is answered with OK before the click that shows it.
            WhenShown("MessageBoxForm", Sub(M) M.DialogResult = DialogResult.OK)
            Click(Main.MyExpenses, "WtbDelete")
            Pump()
            Assert.Null(AppDataSet.Expenses.FindByEp_Date(Day1))
            ' Deleting day 1 removes its receipts 1 and 2 with it; receipt 3 of day 2 remains.
            Assert.Equal({3S}, AppDataSet.Documents.Select(Function(D) D.Do_Id).ToArray())
            Assert.Equal(1, G.Rows.Count)
            ' The deletion is saved to the data file at once.
            Assert.DoesNotContain("Kunde Berlin", File.ReadAllText(GetAppDatasetFile))
        End Using
    End Sub

    <Fact>
    Public Sub Job21_ExchangeRateCalculatorFromLocalFeedAndCalculatorLink()
        ' The OnlineExchangeRates setting points the window at this temporary file; its rates are
        ' units of foreign currency per euro.
        Dim Feed As String = Path.GetTempFileName()
        File.WriteAllText(Feed, "<Envelope><Cube><Cube time='2026-03-02'><Cube currency='CHF' rate='0.95'/>" &
                                "<Cube currency='USD' rate='1.25'/></Cube></Cube></Envelope>")
        Using Main As FrmMain = StartWithExpenses()
            Worktime_3.My.Settings("OnlineExchangeRates") = Feed
            ' AppIsOnline lets the window fetch the feed; it is switched back off after the Using.
            AppIsOnline = True
            ' These are the ids of xcalc processes that were already running, so only the one
            ' started by the calculator link is found and killed.
            Dim Calculators As Integer() = Process.GetProcessesByName("xcalc").Select(Function(P) P.Id).ToArray()
            InDialog(Main, "WtbNew", Sub(F)
                                         ' The purpose matches day 2, so the dialog takes the USA
                                         ' and the window shows USD.
                                         Field(Of TextBox)(F, "TxtPurpose").Text = "Messe Las Vegas"
                                         Click(F, "WtbNextTap")
                                         Click(F, "WtbNextTap")
                                         ClickLink(F, "LlExchangeRates")
                                         Dim X As FrmExchangeRates = F.MyExchangeRates
                                         ' The rates are fetched by a BackgroundWorker. Pumping
                                         ' until it is idle, and once more after that, lets its
                                         ' completion handler fill the labels before they are
                                         ' read.
                                         Do While Field(Of ComponentModel.BackgroundWorker)(X, "BgwExchangeRates").IsBusy
                                             Pump()
                                         Loop
                                         Pump()
                                         Assert.Equal("USD", Text(X, "LabCurrencyValue"))
                                         ' 1 / 1.25 = 0.8 € per dollar, so 10 USD are 8.00 €.
                                         Assert.Equal("1 USD = 0.8 €", Text(X, "LabRateValue"))
                                         Field(Of NumericUpDown)(X, "NudAmount").Value = 10
                                         Assert.Equal("8.00 €", Text(X, "LabAmountValue"))
                                         ClickLink(F, "LlCalculator")
                                     End Sub)
            ' This gives the started process time to appear in the process list.
            Pump(1000)
            Dim Started As Process = Assert.Single(Process.GetProcessesByName("xcalc"), Function(P) Not Calculators.Contains(P.Id))
            Started.Kill()
        End Using
        AppIsOnline = False
        File.Delete(Feed)
    End Sub

    <Fact>
    Public Sub Job22_PreviewAndPrintTheMonthsExpenseReport()
        Using Main As FrmMain = StartWithExpenses()
            Dim Report As PrintDocument = Nothing
            ' The preview is closed as soon as it shows; only its Document is kept, to print it
            ' again below.
            WhenShown("PrintPreviewDialog", Sub(F)
                                                Report = CType(F, PrintPreviewDialog).Document
                                                F.Close()
                                            End Sub)
            Click(Main.MyExpenses, "WtbPreview")
            Assert.NotNull(Report)
            ' Printing goes through the same pages: the day list, then the receipt list.
            Dim Pages As New PreviewPrintController
            Report.PrintController = Pages
            Report.Print()
            Dim Info As PreviewPageInfo() = Pages.GetPreviewPageInfo()
            Assert.Equal(2, Info.Length)
            Using Page1 As New Bitmap(Info(0).Image)
                ' The line above the table headers spans the page (55 units from the top).
                Assert.Contains(Enumerable.Range(52, 7), Function(Y) Page1.GetPixel(300, Y).GetBrightness() < 0.5F)
            End Using

            ' ToList copies the rows first because Delete changes the table being enumerated; with
            ' no receipts left, only the day list is printed, on one page.
            For Each D As DsWorktime.DocumentsRow In AppDataSet.Documents.ToList()
                D.Delete()
            Next
            Report.Print()
            Assert.Single(Pages.GetPreviewPageInfo())
        End Using
    End Sub

    <Fact>
    Public Sub Job23_ExpenseRatesListExtraPercentAndHomeCountry()
        Using Main As FrmMain = StartWithExpenses()
            Open(Main, NavigationEventArgs.EventResult.ExpensesRates)
            ' The list is not in id order: the USA (id 2) stands in row 2 after Schweiz, as in
            ' name order.
            Dim G As DataGridView = Field(Of DataGridView)(Main.MyExpenseRates, "DgvExpenseRates")
            Assert.Equal("Deutschland", G.Rows(0).Cells(1).FormattedValue)
            Assert.Equal("USA", G.Rows(2).Cells(1).FormattedValue)
            ' Column 7 is the 24-hour rate with the extra: 59 × 1.1 = 64.90.
            Assert.Equal("64.90 €", G.Rows(2).Cells(7).FormattedValue)
            ' Column 5 is the extra percent. Setting it to -10 lowers Germany's 28 to 28 × 0.9 =
            ' 25.20, and column 8 still holds the home flag.
            TypeCell(G, 0, 5, "-10")
            Pump()
            Assert.Equal(-10.0F, AppDataSet.ExpenseRates.FindByEx_Id(1).Ex_Extra)
            Assert.Equal("25.20 €", G.Rows(0).Cells(7).FormattedValue)
            Assert.True(CBool(G.Rows(0).Cells(8).Value))
        End Using
    End Sub

    <Fact>
    Public Sub Job24_TravelExpensesAnalysisForTheYear()
        Using Main As FrmMain = StartWithExpenses()
            Open(Main, NavigationEventArgs.EventResult.ExpensesAnalyses)
            ' The numbers behind the series: series 0 is 78.90 - 35.40 = 43.50, and series 4 adds
            ' the 130 of receipts, giving 173.50.
            Dim Chart As DataVisualization.Charting.Chart = Field(Of DataVisualization.Charting.Chart)(Main.MyExAnalysis, "ChtAnalysisMonthly")
            ' One point for the only month with costs: flat rates plus deductions, and the total line.
            Assert.Equal(43.5, Assert.Single(Chart.Series(0).Points).YValues(0), 3)
            ' The hotel receipt (kind 0) stands under the hotel legend.
            Assert.Equal(100.0, Assert.Single(Chart.Series(1).Points).YValues(0), 3)
            Assert.Equal(173.5, Assert.Single(Chart.Series(4).Points).YValues(0), 3)
        End Using
    End Sub

    <Fact>
    Public Sub Rules_FlatRateByHoursAwayAndDeductionsFromTheDailyRate()
        ' USA: 40 from 8 hours, 59 for 24 hours, 10 % extra; breakfast -20 %, reduction -40 % of 59.
        Using Main As FrmMain = StartWithExpenses()
            ' Each case holds from, end, the expected flat rate and whether the reduction box is
            ' enabled. 0 to 24 gives 59 × 1.1 = 64.9; 6 to 23 and 8 to 16 give 40 × 1.1 = 44; only
            ' the first two cases expect the reduction to be enabled.
            For Each Travel As String() In {({"0", "24", "64.9", "True"}), ({"6", "23", "44", "True"}), ({"8", "16", "44", "False"})}
                Dim ReductionOpen As Boolean
                InDialog(Main, "WtbNew", Sub(F)
                                             Field(Of ClTimebox)(F, "ClFrom").TextTime = Travel(0)
                                             Field(Of ClTimebox)(F, "ClEnd").TextTime = Travel(1)
                                             Field(Of TextBox)(F, "TxtPurpose").Text = "Messe Las Vegas"
                                             Click(F, "WtbNextTap")
                                             ' The breakfast deduction is -0.2 × 59 whatever the
                                             ' hours, so it reads -11.80 in all three cases.
                                             Assert.Equal("-11.80 €", Text(F, "LabBreakfastValue"))
                                             Field(Of CheckBox)(F, "ChbBreakfast").Checked = True
                                             ReductionOpen = Field(Of CheckBox)(F, "ChbReduction").Enabled
                                             ' The reduction is checked only where the box allows
                                             ' it, so Ep_Reduction2 is expected to be either -23.6
                                             ' or 0.
                                             Field(Of CheckBox)(F, "ChbReduction").Checked = ReductionOpen
                                             Click(F, "WtbNextTap")
                                             Click(F, "WtbSaveClose")
                                         End Sub)
                ' Each new day follows the last entry, so the latest date is the day just saved.
                Dim Day As DsWorktime.ExpensesRow = AppDataSet.Expenses.OrderBy(Function(R) R.Ep_Date).Last()
                Assert.Equal(CSng(Travel(2)), Day.Ep_FlatRate, 3)
                Assert.Equal(CBool(Travel(3)), ReductionOpen)
                Assert.Equal(-11.8F, Day.Ep_Reduction1, 3)
                Assert.Equal(If(ReductionOpen, -23.6F, 0F), Day.Ep_Reduction2, 3)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Rules_ExchangeRateIsEuroPerForeignUnit()
        Dim Feed As String = Path.GetTempFileName()
        ' This feed holds only CHF; the VND of the country added below is missing from it.
        File.WriteAllText(Feed, "<Envelope><Cube><Cube time='2026-03-02'><Cube currency='CHF' rate='0.95'/></Cube></Cube></Envelope>")
        Using Main As FrmMain = StartWithExpenses()
            AppDataSet.ExpenseRates.AddExpenseRatesRow(4, "Vietnam", "VND", 30, 45, 0, False)
            Worktime_3.My.Settings("OnlineExchangeRates") = Feed
            ' A euro country shows the first foreign one; a currency missing from the feed converts nothing.
            For Each Country As String() In {({"1", "CHF", "1 CHF = 1.052632 €", "105.26 €"}), ({"4", "VND", "", "??"})}
                ' The window is opened directly for a country id, without the expense dialog.
                Using X As New FrmExchangeRates With {.CountryId = CInt(Country(0))}
                    X.Show()
                    ' The loop pumps before its first IsBusy check, then until the worker is idle,
                    ' and once more afterwards for its completion handler.
                    Do
                        Pump()
                    Loop While Field(Of ComponentModel.BackgroundWorker)(X, "BgwExchangeRates").IsBusy
                    Pump()
                    Field(Of NumericUpDown)(X, "NudAmount").Value = 100
                    Assert.Equal(Country(1), Text(X, "LabCurrencyValue"))
                    Assert.Equal(Country(2), Text(X, "LabRateValue"))
                    Assert.Equal(Country(3), Text(X, "LabAmountValue"))
                End Using
            Next
        End Using
        File.Delete(Feed)
    End Sub

    <Fact>
    Public Sub Rules_MonthTotalsAsTheReportFooter()
        Using Main As FrmMain = StartWithExpenses()
            ' Flat rates 14 + 64.9 (of which 14 + 59 tax-free), deductions -35.40, receipts 100 private and 30 by Visa.
            For Each Total As String() In {({"LabValueTotal", "78.90 €"}), ({"LabValueUntaxed", "73.00 €"}), ({"LabValueTaxable", "5.90 €"}),
                                           ({"LabValueTotReductions", "-35.40 €"}), ({"LabValueReceipts", "130.00 €"}), ({"LabValueTotPayments", "100.00 €"}),
                                           ({"LabValueTotExpenses", "43.50 €"}), ({"LabValueTotCost", "173.50 €"}), ({"LabValuePayout", "143.50 €"})}
                ' 78.90 = 14 + 64.9 and the untaxed 73.00 = 14 + 59, which leaves the USA extra of
                ' 5.90 taxable. Then 43.50 = 78.90 - 35.40, 173.50 = 43.50 + 130, and the payout
                ' 143.50 = 43.50 + 100 paid privately.
                Assert.Equal(Total(1), Text(Main.MyExpenses, Total(0)))
            Next
        End Using
    End Sub
End Class
