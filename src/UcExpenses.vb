Imports System.ComponentModel

''' <summary>
''' Lists one month of travel days through BsExpenses, filtered by the month and year combos,
''' with the day's figures of the printed expense report, and sums them in the three summary
''' panels.
''' </summary>
Public Class UcExpenses
    ''' <summary>Holds the selected printer name</summary>
    Private MyPrinterName As String
    ''' <summary>Used to select the first row of the DgvExpenses after new rows are added</summary>
    Private UseDgvRowsAdded As Boolean
    ''' <summary>
    ''' Filtered, date-sorted view of the Expenses table. Its ListChanged event drives the button
    ''' states and the totals.
    ''' </summary>
    Friend WithEvents BsExpenses As BindingSource

#Region "Routines"
    ''' <summary>Select first row in expenses table</summary>
    Private Sub SelectFirstRow()
        If DgvExpenses.Rows.Count > 0 Then
            DgvExpenses.FirstDisplayedScrollingRowIndex = 0
            DgvExpenses.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>After adding a record, go to that record</summary>
    ''' <param name="D">Date of the expenses record</param>
    Private Sub SetDateFilter(ByVal D As Date)
        ' Set before the combos change, so the RowsAdded raised by the refiltered view scrolls to
        ' and selects the first new row. The flag is cleared after that one use.
        UseDgvRowsAdded = True

        If Not CmbFilterMonth.SelectedIndex.Equals(D.Month - 1) Then
            CmbFilterMonth.SelectedIndex = D.Month - 1
        End If
        ' The year list only runs from the first recorded year to next year. A date outside that
        ' range leaves the year selection unchanged.
        If Not CmbFilterYear.FindString(D.Year.ToString).Equals(-1) Then
            If Not CmbFilterYear.SelectedIndex.Equals(CmbFilterYear.FindString(D.Year.ToString)) Then
                CmbFilterYear.SelectedIndex = CmbFilterYear.FindString(D.Year.ToString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sum of one day's receipts (Do_Amount) of one kind (Do_Kind 0 hotel, 1 vehicle, 2 others)
    ''' and one payment (Do_Payment 0 Visa, 1 private); -1 takes every kind or payment. The
    ''' receipts are the day's Documents rows through the relation on the date.
    ''' </summary>
    Private Function GetReceipts(ByVal Day As DataRowView, ByVal Kind As Integer, ByVal Payment As Integer) As Decimal
        Dim Sum As Decimal
        For Each D As DsWorktime.DocumentsRow In CType(Day.Row, DsWorktime.ExpensesRow).GetDocumentsRows()
            If (Kind = -1 OrElse D.Do_Kind = Kind) AndAlso (Payment = -1 OrElse D.Do_Payment = Payment) Then
                Sum += CDec(D.Do_Amount)
            End If
        Next
        Return Sum
    End Function

    ''' <summary>
    ''' The day's payback as PrintExpenses prints it: the privately paid receipts plus the flat
    ''' rate plus both reductions.
    ''' </summary>
    Private Function GetPayback(ByVal Day As DataRowView) As Decimal
        Return GetReceipts(Day, -1, 1) + CDec(Day("Ep_FlatRate")) + CDec(Day("Ep_Reduction1")) + CDec(Day("Ep_Reduction2"))
    End Function

    ''' <summary>Fill the labels below the list</summary>
    Private Sub ShowDetails()
        Dim SumFlatRate As Decimal
        Dim SumFlatDefault As Decimal
        Dim SumReductions As Decimal
        Dim SumHotel As Decimal
        Dim SumCar As Decimal
        Dim SumOthers As Decimal
        Dim SumPayments As Decimal

        ' Only the rows that pass the current month filter are enumerated, so every sum covers the
        ' selected month.
        For Each R As DataRowView In BsExpenses
            SumFlatRate += CDec(R("Ep_FlatRate"))
            SumFlatDefault += CDec(R("Ep_FlatDefault"))
            SumReductions += CDec(R("Ep_Reduction1")) + CDec(R("Ep_Reduction2"))
            SumHotel += GetReceipts(R, 0, -1)
            SumCar += GetReceipts(R, 1, -1)
            SumOthers += GetReceipts(R, 2, -1)
            SumPayments += GetReceipts(R, -1, 1)
        Next

        ' As in the printed report's footer: taxable is the flat rates above the tax-free default,
        ' total cost takes every receipt, the payback only the privately paid ones.
        LabValueTotal.Text = Format(SumFlatRate, "0.00 €")
        LabValueUntaxed.Text = Format(SumFlatDefault, "0.00 €")
        LabValueTaxable.Text = Format(SumFlatRate - SumFlatDefault, "0.00 €")
        LabValueTotReductions.Text = Format(SumReductions, "0.00 €")
        LabValueTotHotel.Text = Format(SumHotel, "0.00 €")
        LabValueTotCar.Text = Format(SumCar, "0.00 €")
        LabValueTotOthers.Text = Format(SumOthers, "0.00 €")
        LabValueReceipts.Text = Format(SumHotel + SumCar + SumOthers, "0.00 €")
        LabValueTotPayments.Text = Format(SumPayments, "0.00 €")
        LabValueTotExpenses.Text = Format(SumFlatRate + SumReductions, "0.00 €")
        LabValueTotCost.Text = Format(SumHotel + SumCar + SumOthers + SumFlatRate + SumReductions, "0.00 €")
        LabValuePayout.Text = Format(SumPayments + SumFlatRate + SumReductions, "0.00 €")

        ' The receipt cells are computed while painting, so they show changed receipts only after
        ' the grid is drawn again.
        DgvExpenses.Invalidate()
    End Sub

    ''' <summary>Selected printer name</summary>
    Public Property PrinterName() As String
        Get
            Return MyPrinterName
        End Get
        Set(ByVal value As String)
            MyPrinterName = value
            ' The chosen printer is shown as the print button's tooltip.
            WtbPrint.ToolTipText = value
        End Set
    End Property
#End Region

#Region "Form"
    ''' <summary>Set initial control values</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        'Buttons
        WtbNew.Text = My.Resources.Language.But_New
        WtbEdit.Text = My.Resources.Language.But_Edit
        WtbPreview.Text = My.Resources.Language.But_Preview
        WtbPrint.Text = My.Resources.Language.But_Print
        WtbDelete.Text = My.Resources.Language.But_Delete

        ' Entries that open a dialog get " ...", while Print and FilterToday act at once.
        TsmiNew.Text = My.Resources.Language.But_New & " ..."
        TsmiEdit.Text = My.Resources.Language.But_Edit & " ..."
        TsmiPreview.Text = My.Resources.Language.But_Preview & " ..."
        TsmiPrint.Text = My.Resources.Language.But_Print
        TsmiDelete.Text = My.Resources.Language.But_Delete & " ..."
        TsmiFilterToday.Text = My.Resources.Language.But_FilterToday
        LabFilter.Text = My.Resources.Language.App_Filter & ":"

        'Summary 1: flat rates and reductions
        LabTotal.Text = My.Resources.Language.App_Total & ":"
        LabUntaxed.Text = My.Resources.Language.App_Untaxed & ":"
        LabTaxable.Text = My.Resources.Language.App_Taxable & ":"
        LabTotReductions.Text = My.Resources.Language.App_TotReductions & ":"

        'Summary 2: receipts
        LabTotHotel.Text = My.Resources.Language.App_TotHotel & ":"
        LabTotCar.Text = My.Resources.Language.App_TotCar & ":"
        LabTotOthers.Text = My.Resources.Language.App_TotOthers & ":"
        LabReceipts.Text = My.Resources.Language.App_Receipts & ":"
        LabTotPayments.Text = My.Resources.Language.App_TotPayments & ":"

        'Summary 3
        LabSummary.Text = My.Resources.Language.App_Summary
        LabTotExpenses.Text = My.Resources.Language.App_TotExpenses & ":"
        LabTotCost.Text = My.Resources.Language.App_TotCost & ":"
        LabPayout.Text = My.Resources.Language.App_Payout & ":"

        'Tooltips
        WtbNew.ToolTipText = My.Resources.Language.ToolTip_CreateNewEntry
        WtbEdit.ToolTipText = My.Resources.Language.ToolTip_EditExistingEntry
        WtbPreview.ToolTipText = My.Resources.Language.ToolTip_Preview
        TtExpenses.SetToolTip(CmbFilterMonth, My.Resources.Language.ToolTip_TableFilterMonth)
        TtExpenses.SetToolTip(CmbFilterYear, My.Resources.Language.ToolTip_TableFilterYear)
        WtbDelete.ToolTipText = My.Resources.Language.ToolTip_DeleteExistingEntry

        'Binding Source
        BsExpenses = New BindingSource With {
            .DataSource = AppDataSet.Expenses,
            .Sort = "Ep_Date"
        }

        'Init some values
        CmbFilterMonth.Items.AddRange(Application.CurrentCulture.DateTimeFormat.MonthNames)
        CmbFilterMonth.Items.RemoveAt(12) ' Remove empty 13th month
        ' Years before the first entry and after next year cannot be selected in the filter.
        For I As Integer = GetFirstExpensesDate.Year To Date.Now.Year + 1
            CmbFilterYear.Items.Add(I)
        Next

        'Grid view
        DgvDoubleBuffered(DgvExpenses, True)
        With DgvExpenses
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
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

            ' The columns are set up before binding, because Mono leaves a column empty whose
            ' DataPropertyName is set after the grid is bound. Indexes 0 to 12 follow the order of
            ' these calls; CellFormatting and CellToolTipTextNeeded read them. Columns without a
            ' DataPropertyName are unbound and filled in CellFormatting.
            AddColumn("ColEP_Date", My.Resources.Language.List_Date, "Ep_Date", 90, DataGridViewContentAlignment.MiddleLeft)
            .Columns(0).DefaultCellStyle.Format = "d"
            AddColumn("ColEP_Begin", My.Resources.Language.List_From, "Ep_Begin", 55, DataGridViewContentAlignment.MiddleCenter)
            AddColumn("ColEP_End", My.Resources.Language.List_To, "Ep_End", 55, DataGridViewContentAlignment.MiddleCenter)
            AddColumn("ColEP_Purpose", My.Resources.Language.List_Purpose, "Ep_Purpose", 175, DataGridViewContentAlignment.MiddleLeft)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(3).MinimumWidth = 175
            AddColumn("ColEP_FlatRate", My.Resources.Language.List_FlatRate, "Ep_FlatRate", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_Reduction", My.Resources.Language.List_Reduction, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_HotelPrivat", My.Resources.Language.List_HotelPrivat, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_HotelVisa", My.Resources.Language.List_HotelVisa, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_CarPrivate", My.Resources.Language.List_CarPrivate, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_CarVisa", My.Resources.Language.List_CarVisar, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_OthersPrivate", My.Resources.Language.List_OthersPrivate, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_OthersVisa", My.Resources.Language.List_OthersVisa, "", 85, DataGridViewContentAlignment.MiddleRight)
            AddColumn("ColEP_PayBack", My.Resources.Language.List_PayBack, "", 90, DataGridViewContentAlignment.MiddleRight)
            .Columns(12).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1

            .DataSource = BsExpenses
        End With

        'Init filter
        CmbFilterMonth.SelectedIndex = GetLastExpensesDate.Month - 1
        ' The year items were added as Integer, so SelectedItem is matched against an Integer
        ' here.
        CmbFilterYear.SelectedItem = GetLastExpensesDate.Year

        ' The base Load is raised only after the filter and grid are set up.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>Adds a column to the list that cannot be sorted</summary>
    Private Sub AddColumn(ByVal Name As String, ByVal Header As String, ByVal DataPropertyName As String, ByVal Width As Integer, ByVal Alignment As DataGridViewContentAlignment)
        Dim C As New DataGridViewTextBoxColumn With {
            .Name = Name,
            .HeaderText = Header,
            .DataPropertyName = DataPropertyName,
            .Width = Width,
            .SortMode = DataGridViewColumnSortMode.NotSortable
        }
        C.DefaultCellStyle.Alignment = Alignment
        DgvExpenses.Columns.Add(C)
    End Sub

    ''' <summary>Destroy control</summary>
    Private Sub UcExpenses_Disposed(ByVal sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' BsExpenses is created in OnLoad rather than by the designer, so it is disposed here.
        If BsExpenses IsNot Nothing Then BsExpenses.Dispose()
    End Sub
#End Region

#Region "BindingSource"
    ''' <summary>Enables or disables the buttons depending on the list content</summary>
    Private Sub BsExpenses_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles BsExpenses.ListChanged
        ' Edit, delete, preview and print need at least one row in the filtered month;
        ' PrintExpenses cannot print an empty month.
        Dim HasRows As Boolean = BsExpenses.Count > 0
        WtbEdit.Enabled = HasRows
        WtbDelete.Enabled = HasRows
        WtbPreview.Enabled = HasRows
        WtbPrint.Enabled = HasRows
        TsmiEdit.Enabled = HasRows
        TsmiDelete.Enabled = HasRows
        TsmiPreview.Enabled = HasRows
        TsmiPrint.Enabled = HasRows

        ShowDetails()
    End Sub
#End Region

#Region "Filter"
    ''' <summary>Filter expenses per month and year</summary>
    Private Sub CmbFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbFilterMonth.SelectedIndexChanged, CmbFilterYear.SelectedIndexChanged
        Dim DateStart As Date
        Dim DateEnd As Date

        ' Both combos need a selection before a date range can be built.
        If Not CmbFilterMonth.SelectedIndex.Equals(-1) AndAlso Not CmbFilterYear.SelectedIndex.Equals(-1) Then
            ' Day 0 of the following month is the last day of the selected month.
            DateStart = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 1, 1)
            DateEnd = DateSerial(CInt(CmbFilterYear.Text), CmbFilterMonth.SelectedIndex + 2, 0)
            ' Both bounds are inclusive; the same range as PrintExpenses selects.
            BsExpenses.Filter = String.Format("Ep_Date>='#{0}#' AND Ep_Date<='#{1}#'", DateStart.ToShortDateString, DateEnd.ToShortDateString)
            BsExpenses.Sort = "Ep_Date"
            SelectFirstRow()
        End If
    End Sub
#End Region

#Region "DataGridview events"
    ''' <summary>Format the list cells with the day's figures of the printed report</summary>
    Private Sub DgvExpenses_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DgvExpenses.CellFormatting
        Dim Day As DataRowView
        Dim Amount As Decimal

        If e.RowIndex < 0 Then Exit Sub
        Day = CType(BsExpenses(e.RowIndex), DataRowView)
        Select Case e.ColumnIndex
            Case 1, 2
                e.Value = GetTimeString(CInt(e.Value))
                e.FormattingApplied = True
                Exit Sub
            Case 4
                Amount = CDec(Day("Ep_FlatRate"))
            Case 5
                Amount = CDec(Day("Ep_Reduction1")) + CDec(Day("Ep_Reduction2"))
            Case 6 To 11
                ' Pairs of hotel, vehicle and others (Do_Kind 0 to 2), each paid privately
                ' (Do_Payment 1) and by Visa (Do_Payment 0).
                Amount = GetReceipts(Day, (e.ColumnIndex - 6) \ 2, 1 - (e.ColumnIndex - 6) Mod 2)
            Case 12
                Amount = GetPayback(Day)
            Case Else
                Exit Sub
        End Select
        ' As in the printed report, a zero amount leaves the cell blank, except the payback.
        If Amount = 0 AndAlso e.ColumnIndex < 12 Then
            e.Value = ""
        Else
            e.Value = Format(Amount, "0.00")
        End If
        e.FormattingApplied = True
    End Sub

    ''' <summary>Select first row if datasource has changed</summary>
    Private Sub DgvExpenses_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DgvExpenses.RowsAdded
        ' Runs only once after SetDateFilter, because ordinary rebinding leaves the flag false.
        If UseDgvRowsAdded Then
            DgvExpenses.FirstDisplayedScrollingRowIndex = e.RowIndex
            DgvExpenses.Rows(e.RowIndex).Selected = True
            UseDgvRowsAdded = False
        End If
    End Sub

    ''' <summary>Show tooltips for the receipt cells</summary>
    Private Sub DgvExpenses_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As DataGridViewCellToolTipTextNeededEventArgs) Handles DgvExpenses.CellToolTipTextNeeded
        If e.RowIndex > -1 AndAlso e.ColumnIndex >= 6 AndAlso e.ColumnIndex <= 11 Then
            e.ToolTipText = My.Resources.Language.ToolTip_DocumentsListInfo
        End If
    End Sub

    ''' <summary>Click on the list or the panels</summary>
    Private Sub DgvExpenses_Click(sender As Object, e As EventArgs) Handles DgvExpenses.Click, PanMenu.Click, PanSummary1.Click, PanSummary2.Click, PanSummary3.Click
        ' Passes the click on to this control's own Click event so that its container receives
        ' it.
        MyBase.OnClick(e)
    End Sub
#End Region

#Region "Buttons"
    ''' <summary>Button new</summary>
    Private Sub ButNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbNew.Click, TsmiNew.Click
        ' FrmEditExpenses cannot compute a day without expense rates and the flat rates 1
        ' (breakfast) and 3 (reduction).
        If AppDataSet.ExpenseRates.Count.Equals(0) OrElse AppDataSet.FlatRate.FindByFr_Id(1) Is Nothing OrElse AppDataSet.FlatRate.FindByFr_Id(3) Is Nothing Then
            MessageBox.Show(My.Resources.Language.Msg_NoExpenseRates, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Using F As New FrmEditExpenses
            F.EditMode = False
            ' While the dialog is open, a newly added row moves the filter to that row's month.
            AddHandler F.AddedExpensesRow, AddressOf SetDateFilter
            F.ShowDialog()
            RemoveHandler F.AddedExpensesRow, AddressOf SetDateFilter
        End Using
        ' The receipts are written after the day, so the totals are computed again.
        ShowDetails()
    End Sub

    ''' <summary>Button edit, context menu and double click on a list row</summary>
    Private Sub ButEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbEdit.Click, TsmiEdit.Click, DgvExpenses.DoubleClick
        If DgvExpenses.SelectedRows.Count > 0 Then
            Using F As New FrmEditExpenses
                ' The EditMode setter overwrites EditDate, so EditDate comes second.
                F.EditMode = True
                F.EditDate = CDate(DgvExpenses.SelectedRows.Item(0).Cells("ColEP_Date").Value)
                F.ShowDialog()
            End Using
            ShowDetails()
        End If
    End Sub

    ''' <summary>Preview report for one calendar month</summary>
    Private Sub ButPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbPreview.Click, TsmiPreview.Click
        Dim EP As New PrintExpenses
        EP.PrintReport(CmbFilterMonth.SelectedIndex + 1, CInt(CmbFilterYear.Text), True)
    End Sub

    ''' <summary>Print report for one calendar month</summary>
    Private Sub ButPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbPrint.Click, TsmiPrint.Click
        Dim EP As New PrintExpenses
        EP.PrintReport(CmbFilterMonth.SelectedIndex + 1, CInt(CmbFilterYear.Text), False)
    End Sub

    ''' <summary>Deletes the selected travel day and its receipts</summary>
    Private Sub ButDelete_Click(sender As Object, e As EventArgs) Handles WtbDelete.Click, TsmiDelete.Click
        Dim EpDate As Date
        Dim MyRow As DataRow

        If DgvExpenses.SelectedRows.Count = 1 Then
            EpDate = CDate(DgvExpenses.SelectedRows.Item(0).Cells("ColEP_Date").Value)
            ' Cancel is the default button, so pressing Enter does not delete.
            If MessageBox.Show(String.Format(My.Resources.Language.Msg_ReallyDeleteDataRecord, EpDate.ToShortDateString) & Environment.NewLine & My.Resources.Language.Msg_DeleteDocuments,
                               My.Application.Info.Title, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                MyRow = AppDataSet.Expenses.FindByEp_Date(EpDate)
                If MyRow IsNot Nothing Then
                    ' The constraint FK_Expenses_Documents cascades the delete to the day's
                    ' Documents rows. The ListChanged that follows refreshes the buttons and
                    ' totals.
                    MyRow.Delete()
                    SaveAppDataset()
                End If
            End If
        End If
    End Sub

    ''' <summary>Filter today</summary>
    Private Sub TsmiFilterToday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiFilterToday.Click
        SetDateFilter(Date.Now)
        ' If today has no entry, the selection stays where the filter left it.
        For Each R As DataGridViewRow In DgvExpenses.Rows
            If CDate(R.Cells("ColEP_Date").Value).Date = Date.Now.Date Then
                ' In full-row selection mode, setting the current cell selects the whole row.
                DgvExpenses.CurrentCell = R.Cells("ColEP_Date")
                DgvExpenses.FirstDisplayedScrollingRowIndex = R.Index
                Exit For
            End If
        Next
    End Sub
#End Region

End Class
