' Shows an overtime account: work-time records with nonzero overtime and the user's own overtime
' entries are merged into a local table, sorted by date, and shown in a read-only grid with a
' running balance. OnLoad builds the local table, its sorted view and the grid binding, and
' setting the binding raises DataSourceChanged, which adds the grid columns. SelectOvertimeList
' refills the table from AppDataSet and recomputes the balance, and every add, edit, delete and
' toggle calls it again. Only own entries with an id can be edited or deleted. The list can be
' exported to a new Excel workbook.
Imports WinExcel = Microsoft.Office.Interop.Excel

Public Class UcOvertimeAccount

  ''' <summary>
  ''' Local table that is cleared and refilled on every reload. It is created in OnLoad, so
  ''' SelectOvertimeList must not run before OnLoad.
  ''' </summary>
  Private DtOvertime As DataTable
  ''' <summary>
  ''' Date-sorted view the grid is bound through, so grid rows appear in DcDate order, not in the
  ''' order they were added.
  ''' </summary>
  Private DvOvertime As DataView


  '--- [PUBLIC SUBS] -------------------------------------------------------------------------------

  Public Sub SelectOvertimeList()
    ' Rebuilds the list from two sources, then walks the grid rows to write a cumulative balance
    ' into the unbound ColHave column.
    Dim Row As DataRow
    Dim Sum As Single

    ' Clearing happens even when the account is off, so turning it off leaves the grid empty.
    DtOvertime.Clear()

    ' When the account is off, labels and buttons are left as they are; the checkbox handler and
    ' OnLoad set them.
    If My.Settings.UseOvertimeAccount Then
      Me.Cursor = Cursors.WaitCursor

      ' Get worktime records with overtime
      Using Dv As New DataView With {.Table = AppDataSet.WorkTime, .RowFilter = "Wt_OverHrs<>0"}
        ' Work-time rows become non-own rows: DcMy is False and DcNo keeps its default of -1,
        ' which is what keeps them from being edited or deleted.
        If Dv.Count > 0 Then
          For Each Drv As DataRowView In Dv
            Row = DtOvertime.NewRow
            Row.Item("DcMy") = False
            Row.Item("DcDate") = Drv.Item("Wt_Date")
            Row.Item("DcOccurrence") = Drv.Item("Wt_Note")
            Row.Item("DcShould") = Drv.Item("Wt_OverHrs")
            DtOvertime.Rows.Add(Row)
          Next
        End If
      End Using

      ' Get overtime records
      If AppDataSet.Overtimes.Count > 0 Then
        ' Own entries carry their Ov_Id in DcNo, which edit and delete later read back from grid
        ' cell 1.
        For Each Ors As DataRow In AppDataSet.Overtimes
          Row = DtOvertime.NewRow
          Row.Item("DcMy") = True
          Row.Item("DcNo") = Ors.Item("Ov_Id")
          Row.Item("DcDate") = Ors.Item("Ov_Date")
          Row.Item("DcOccurrence") = Ors.Item("Ov_Operation")
          Row.Item("DcShould") = Ors.Item("Ov_Hours")
          DtOvertime.Rows.Add(Row)
        Next
      End If

      ' Show records, update labels, compute total
      If DvOvertime.Count > 0 Then
        ' Export is only offered when there is at least one row to write.
        WtbExcel.Enabled = True
        TsmiExcel.Enabled = True

        ' Count and total hours
        LabRecordsValue.Text = DvOvertime.Count.ToString

        ' Grid rows follow the date-sorted view, so ColHave becomes a running balance. Example:
        ' ColShould values 2.00, -1.50 and 0.75 give ColHave 2.00, 0.50 and 1.25, and a total of
        ' 1.25. ColHave is not part of DtOvertime, so it is rewritten on every call.
        For i As Integer = 0 To DgvOvertimeAccount.Rows.Count - 1
          Sum += CSng(DgvOvertimeAccount.Rows(i).Cells("ColShould").Value)
          DgvOvertimeAccount.Rows(i).Cells("ColHave").Value = Sum
        Next

        ' The total equals the last running balance and turns red when it is negative.
        LabTotalHrsValue.Text = Format$(Sum, "0.00")
        If Sum < 0 Then
          LabTotalHrsValue.ForeColor = Color.Red
        Else
          LabTotalHrsValue.ForeColor = SystemColors.ControlText
        End If

      Else
        WtbExcel.Enabled = False
        TsmiExcel.Enabled = False

        LabRecordsValue.Text = "0"
        ' Sum is still 0 here, so the label reads 0.00.
        LabTotalHrsValue.Text = Format$(Sum, "0.00")
        LabTotalHrsValue.ForeColor = SystemColors.ControlText
      End If

      ' Last record in dataGridView is selected
      If DgvOvertimeAccount.RowCount > 0 Then
        ' Selecting the last row, the latest date, also raises SelectionChanged, which sets the
        ' edit and delete buttons for that row.
        DgvOvertimeAccount.Rows(DgvOvertimeAccount.RowCount - 1).Selected = True
        DgvOvertimeAccount.FirstDisplayedScrollingRowIndex = DgvOvertimeAccount.RowCount - 1
      End If

      Me.Cursor = Cursors.Default
    End If
  End Sub


  '--- [PROTECTED SUBS] ----------------------------------------------------------------------------

  Protected Overrides Sub OnLoad(e As System.EventArgs)

    ' Insert TEXTS
    WtbNew.Text = My.Resources.Language.But_New
    WtbEdit.Text = My.Resources.Language.But_Edit
    WtbDelete.Text = My.Resources.Language.But_Delete
    WtbExcel.Text = My.Resources.Language.But_Excel
    TsmiNew.Text = My.Resources.Language.But_New & " ..."
    TsmiEdit.Text = My.Resources.Language.But_Edit & " ..."
    TsmiDelete.Text = My.Resources.Language.But_Delete & " ..."
    TsmiExcel.Text = My.Resources.Language.But_Excel & " ..."
    LabRecords.Text = My.Resources.Language.App_Records & ":"
    LabTotalHrs.Text = My.Resources.Language.App_TotHrs & ":"
    LabInfo.Text = My.Resources.Language.Info_Overtime
    ChbUseOvertimeAccount.Text = My.Resources.Language.App_UseOvertimeAccount

    ' New is available only while the account is on. Edit and Delete stay off until
    ' SelectionChanged finds an own row selected.
    If My.Settings.UseOvertimeAccount Then
      WtbNew.Enabled = True
      WtbEdit.Enabled = False
      WtbDelete.Enabled = False
      TsmiNew.Enabled = True
      TsmiEdit.Enabled = False
      TsmiDelete.Enabled = False
      ChbUseOvertimeAccount.Checked = True
    Else
      WtbNew.Enabled = False
      WtbEdit.Enabled = False
      WtbDelete.Enabled = False
      TsmiNew.Enabled = False
      TsmiEdit.Enabled = False
      TsmiDelete.Enabled = False

      ' With the account off, the summary area is greyed out as well as the buttons.
      LabCalculationInfo.Enabled = False
      LabRecords.Enabled = False
      LabRecordsValue.Enabled = False
      LabTotalHrs.Enabled = False
      LabTotalHrsValue.Enabled = False
      LabInfo.Enabled = False

      ChbUseOvertimeAccount.Checked = False
    End If

    WtbNew.ToolTipText = My.Resources.Language.ToolTip_CreateNewEntry
    WtbEdit.ToolTipText = My.Resources.Language.ToolTip_EditExistingEntry
    WtbDelete.ToolTipText = My.Resources.Language.ToolTip_DeleteExistingEntry
    WtbExcel.ToolTipText = My.Resources.Language.ToolTip_ExcelExport


    ' Load overtime table
    DtOvertime = New DataTable With {.TableName = "DtOvertime"}
    Dim Column As DataColumn

    ' Column1 - Yes/No
    Column = New DataColumn With {.ColumnName = "DcMy", .DataType = GetType(System.Boolean), .DefaultValue = False}
    ' DcMy marks rows that come from Overtimes, as opposed to rows from work time.
    DtOvertime.Columns.Add(Column)

    ' Column2 - Integer
    Column = New DataColumn With {.ColumnName = "DcNo", .DataType = GetType(System.Int32), .DefaultValue = -1}
    ' A default of -1 marks rows without an Overtimes id. SelectionChanged and DoubleClick only
    ' allow editing when this is greater than -1.
    DtOvertime.Columns.Add(Column)

    ' Column3 - Date
    Column = New DataColumn With {.ColumnName = "DcDate", .DataType = GetType(System.DateTime)}
    DtOvertime.Columns.Add(Column)

    ' Column4 - String 
    Column = New DataColumn With {.ColumnName = "DcOccurrence", .DataType = GetType(System.String), .MaxLength = 100}
    DtOvertime.Columns.Add(Column)

    ' Column5 - Single
    Column = New DataColumn With {.ColumnName = "DcShould", .DataType = GetType(System.Single), .DefaultValue = 0}
    DtOvertime.Columns.Add(Column)

    ' Sorting by DcDate is what makes the running balance in SelectOvertimeList follow the
    ' calendar.
    DvOvertime = New DataView With {.Table = DtOvertime, .Sort = "DcDate"}


    ' Set properties of DataGridView
    DgvDoubleBuffered(DgvOvertimeAccount, True)

    With DgvOvertimeAccount
      .AllowDrop = False
      .AllowUserToAddRows = False
      .AllowUserToDeleteRows = False
      .AllowUserToOrderColumns = False
      .AllowUserToResizeColumns = False
      .AllowUserToResizeRows = False
      ' With AutoGenerateColumns off, only the columns added in DataSourceChanged appear, so their
      ' indexes stay fixed.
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
      ' The grid is read-only. Changes go only through FrmEditOvertimeAccount, followed by a
      ' reload.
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
      .CellBorderStyle = DataGridViewCellBorderStyle.Single
      .StandardTab = False
      .DataSource = New BindingSource(DvOvertime, "") ' its own CurrencyManager, so the rebind below does not leave Mono a second one adding rows
      .BindingContext = New BindingContext ' Mono links columns added in DataSourceChanged only on a new binding
    End With

    ' Date of beginning of calculation of overtimes 
    If AppDataSet.WorkTime.Count = 0 Then
      ' With no work time there is no first date, so a placeholder is put into the start-date
      ' message.
      LabCalculationInfo.Text = String.Format(My.Resources.Language.Info_OvertimeCalculationStart, "-???-")
    Else
      LabCalculationInfo.Text = String.Format(My.Resources.Language.Info_OvertimeCalculationStart, GetFirstWorktimeDate.ToShortDateString)
    End If

    ' The base OnLoad runs last, so Load handlers see the table, view and columns already built.
    MyBase.OnLoad(e)
  End Sub


  '--- [PRIVATE SUBS] -----------------------------------------------------------------------------

  Private Sub UcOvertimeAccount_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
    ' The view wraps the table, so the view is released first.
    DvOvertime.Dispose()
    DtOvertime.Dispose()
  End Sub


  ''' <summary>
  ''' Forwards clicks on the panel to the control's own Click, so the host sees clicks anywhere on
  ''' the control.
  ''' </summary>
  Private Sub PanDetails_Click(sender As Object, e As System.EventArgs) Handles PanDetails.Click
    MyBase.OnClick(e)
  End Sub

  Private Sub PanDetails_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PanDetails.Paint
    Dim Graph As Graphics = e.Graphics

    Using Pen As New Pen(SystemColors.AppWorkspace, 2)
      Graph.DrawLine(Pen, 10, 42, PanDetails.Width - 10, 42)
    End Using

    ' Limits the info label to the panel width minus 20 so its text wraps; a height of 0 leaves
    ' the height unlimited. Doing this on every paint makes the limit follow panel resizes.
    LabInfo.MaximumSize = New Size(PanDetails.Width - 20, 0)
  End Sub


  Private Sub PanMenu_Click(sender As Object, e As System.EventArgs) Handles PanMenu.Click
    MyBase.OnClick(e)
  End Sub


  ''' <summary>
  ''' By the time Click fires, Checked already holds the new state. On Cancel the state is flipped
  ''' back and nothing else changes. Cancel is the default button in both prompts.
  ''' </summary>
  Private Sub ChbUseOvertimeAccount_Click(sender As System.Object, e As System.EventArgs) Handles ChbUseOvertimeAccount.Click
    If ChbUseOvertimeAccount.Checked Then
      If MessageBox.Show(My.Resources.Language.Msg_OvertimeAccountActivated, My.Application.Info.Title,
          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
        ChbUseOvertimeAccount.Checked = Not ChbUseOvertimeAccount.Checked
        Exit Sub
      End If

      LabCalculationInfo.Enabled = True
      LabRecords.Enabled = True
      LabRecordsValue.Enabled = True
      LabTotalHrs.Enabled = True
      LabTotalHrsValue.Enabled = True
      LabInfo.Enabled = True

      WtbNew.Enabled = True
      TsmiNew.Enabled = True

    Else
      If MessageBox.Show(My.Resources.Language.Msg_OvertimeAccountDeactivated, My.Application.Info.Title,
          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
        ChbUseOvertimeAccount.Checked = Not ChbUseOvertimeAccount.Checked
        Exit Sub
      End If

      LabCalculationInfo.Enabled = False
      LabRecords.Enabled = False
      LabRecordsValue.Enabled = False
      ' The values are reset here because SelectOvertimeList does not touch the labels while the
      ' account is off.
      LabRecordsValue.Text = "0"
      LabTotalHrs.Enabled = False
      LabTotalHrsValue.Enabled = False
      LabTotalHrsValue.Text = "0"
      LabInfo.Enabled = False

      WtbNew.Enabled = False
      WtbEdit.Enabled = False
      WtbDelete.Enabled = False
      TsmiNew.Enabled = False
      TsmiEdit.Enabled = False
      TsmiDelete.Enabled = False
    End If

    ' The choice is stored in the setting before the reload, because SelectOvertimeList reads that
    ' setting to decide whether to fill the list.
    My.Settings.UseOvertimeAccount = ChbUseOvertimeAccount.Checked
    SelectOvertimeList()
  End Sub


  ''' <summary>
  ''' Runs each time DataSource is set, which OnLoad does once. Cell indexes used elsewhere (0 DcMy,
  ''' 1 DcNo, 3 ColDate, 6 ColHave) depend on this order of adding.
  ''' </summary>
  Private Sub DgvOvertimeAccount_DataSourceChanged(sender As Object, e As System.EventArgs) Handles DgvOvertimeAccount.DataSourceChanged
    With DgvOvertimeAccount
      ' Define columns -------------------------------
      .Columns.Add("ColMy", "My")                             ' column 1   -   My overtime record (true / false)
      .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      .Columns(0).MinimumWidth = 40
      ' Id and ownership columns are hidden but still hold values that the selection, edit and
      ' delete code read.
      .Columns(0).Visible = False
      .Columns(0).DataPropertyName = "DcMy"

      .Columns.Add("ColNo", "No")                             ' column 2   -   Record id for my overtime record
      .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .Columns(1).MinimumWidth = 40
      .Columns(1).Visible = False
      .Columns(1).DataPropertyName = "DcNo"


      .Columns.Add("ColDate_Day", My.Resources.Language.List_Day)    ' column 3
      .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      ' Two columns bind DcDate: "ddd" shows the abbreviated weekday and "d" the short date.
      .Columns(2).DefaultCellStyle.Format = "ddd"
      .Columns(2).Width = 40
      .Columns(2).DataPropertyName = "DcDate"

      .Columns.Add("ColDate", My.Resources.Language.List_Date)       ' column 4
      .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      .Columns(3).DefaultCellStyle.Format = "d"
      .Columns(3).Width = 90
      .Columns(3).DataPropertyName = "DcDate"

      .Columns.Add("ColOccurrence", My.Resources.Language.List_Occurrence)    ' column 5
      .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
      .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      .Columns(4).MinimumWidth = 150
      .Columns(4).DataPropertyName = "DcOccurrence"

      .Columns.Add("ColShould", My.Resources.Language.List_Should)         ' column 6
      .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(5).DefaultCellStyle.Format = "0.00"
      .Columns(5).Width = 75
      .Columns(5).DataPropertyName = "DcShould"

      ' ColHave has no DataPropertyName. It is unbound and filled only by SelectOvertimeList.
      .Columns.Add("ColHave", My.Resources.Language.List_Have)             ' column 7
      .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
      .Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(6).DefaultCellStyle.Format = "0.00"
      .Columns(6).Width = 100
    End With
  End Sub


  Private Sub DgvOvertimeAccount_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DgvOvertimeAccount.CellFormatting
    ' While the balance cell is formatted, own rows get HotTrack text for the whole row.
    If e.ColumnIndex = 6 Then
      If CBool(DgvOvertimeAccount.Rows(e.RowIndex).Cells(0).Value) Then
        DgvOvertimeAccount.Rows(e.RowIndex).DefaultCellStyle.ForeColor = SystemColors.HotTrack
      End If
    End If

    ' Only the hour columns (5 and 6) are checked for negative values. Example: a ColShould of
    ' -1.50 turns that cell red.
    If e.ColumnIndex > 4 AndAlso CSng(e.Value) < 0 Then
      e.CellStyle.ForeColor = Color.Red
    End If
  End Sub


  Private Sub DgvOvertimeAccount_SelectionChanged(sender As Object, e As System.EventArgs) Handles DgvOvertimeAccount.SelectionChanged
    ' Edit and Delete are enabled only while the account is on and the selected row is an own
    ' entry with a real id. Work-time rows fail the DcMy test.
    If DgvOvertimeAccount.SelectedRows.Count > 0 AndAlso ChbUseOvertimeAccount.Checked AndAlso
        CBool(DgvOvertimeAccount.SelectedRows(0).Cells(0).Value) AndAlso CInt(DgvOvertimeAccount.SelectedRows(0).Cells(1).Value) > -1 Then
      WtbDelete.Enabled = True
      WtbEdit.Enabled = True
      TsmiEdit.Enabled = True
      TsmiDelete.Enabled = True
    Else
      WtbDelete.Enabled = False
      WtbEdit.Enabled = False
      TsmiEdit.Enabled = False
      TsmiDelete.Enabled = False
    End If
  End Sub

  Private Sub DgvOvertimeAccount_DoubleClick(sender As Object, e As System.EventArgs) Handles DgvOvertimeAccount.DoubleClick
    If DgvOvertimeAccount.SelectedRows.Count > 0 Then
      ' Uses the same own-row test as SelectionChanged, so double-clicking a work-time row does
      ' nothing.
      If CBool(DgvOvertimeAccount.SelectedRows(0).Cells(0).Value) AndAlso CInt(DgvOvertimeAccount.SelectedRows(0).Cells(1).Value) > -1 Then
        ' Edit my overtime / hours
        Dim Id As Integer = CInt(DgvOvertimeAccount.SelectedRows(0).Cells(1).Value)

        Using FrmEditOvertimeAccount As New FrmEditOvertimeAccount With {.EditMode = True, .OvertimeId = Id}
          ' The list is reloaded for any result other than Cancel.
          If FrmEditOvertimeAccount.ShowDialog <> DialogResult.Cancel Then SelectOvertimeList()
        End Using
      End If
    End If
  End Sub

  Private Sub DgvOvertimeAccount_Click(sender As Object, e As System.EventArgs) Handles DgvOvertimeAccount.Click
    MyBase.OnClick(e)
  End Sub

  '--- [BUTTONS] ----------------------------------------------------------------------------------
  Private Sub ButNew_Click(sender As Object, e As System.EventArgs) Handles WtbNew.Click, TsmiNew.Click
    ' Create new overtime / hours
    Using FrmEditOvertimeAccount As New FrmEditOvertimeAccount With {.EditMode = False}
      If FrmEditOvertimeAccount.ShowDialog() <> DialogResult.Cancel Then SelectOvertimeList()
    End Using
  End Sub

  ''' <summary>
  ''' Relies on SelectionChanged having enabled this button only while a qualifying row is selected.
  ''' </summary>
  Private Sub ButEdit_Click(sender As Object, e As System.EventArgs) Handles WtbEdit.Click, TsmiEdit.Click
    ' Edit my overtime / hours
    Dim Id As Integer = CInt(DgvOvertimeAccount.SelectedRows(0).Cells(1).Value)

    Using FrmEditOvertimeAccount As New FrmEditOvertimeAccount With {.EditMode = True, .OvertimeId = Id}
      If FrmEditOvertimeAccount.ShowDialog <> DialogResult.Cancel Then SelectOvertimeList()
    End Using
  End Sub


  Private Sub ButDelete_Click(sender As Object, e As EventArgs) Handles WtbDelete.Click, TsmiDelete.Click
    If DgvOvertimeAccount.SelectedRows.Count = 1 Then
      ' Delete my overtime / hours
      Dim Id As Integer = CInt(DgvOvertimeAccount.SelectedRows(0).Cells(1).Value)
      ' The date is read from ColDate (cell 3) and only used in the confirmation text.
      Dim DeleteDate As Date = CDate(DgvOvertimeAccount.SelectedRows(0).Cells(3).Value)
      Dim Row As DataRow

      If MessageBox.Show(String.Format(My.Resources.Language.Msg_ReallyDeleteDataRecord, DeleteDate.ToShortDateString), My.Application.Info.Title,
          MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
        ' FindByOv_Id takes a Short, so the id is narrowed. When no row matches, nothing is saved
        ' or reloaded.
        Row = AppDataSet.Overtimes.FindByOv_Id(CShort(Id))
        If Row IsNot Nothing Then
          ' Delete marks the row in AppDataSet; SaveAppDataset then stores the data set before the
          ' grid is rebuilt.
          Row.Delete()
          SaveAppDataset()
          SelectOvertimeList()
        End If
      End If
    End If
  End Sub

  Private Sub ButExcel_Click(sender As Object, e As EventArgs) Handles WtbExcel.Click, TsmiExcel.Click
    ' Opens a new Excel instance and writes one sheet: a header row, then one row per grid row in
    ' display order.
    If DtOvertime.Rows.Count > 0 Then
      Me.Cursor = Cursors.WaitCursor

      With New WinExcel.Application()
        .DisplayFullScreen = False
        .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        Try
          Dim Worksheet As WinExcel.Worksheet = CType(.Workbooks.Add.Worksheets(1), WinExcel.Worksheet)
          ' Excel is made visible before filling, so the user watches the rows appear, and the
          ' instance stays open afterwards.
          .Visible = True

          With Worksheet
            .Name = My.Resources.Language.App_OvertimeList

            ' set columns
            With .Range("a1")
              .EntireRow.Font.Bold = True
              .EntireColumn.ColumnWidth = 10
            End With
            With .Range("b1")
              .EntireColumn.ColumnWidth = 45
            End With
            With .Range("c1", "d1")
              ' Columns C and D hold hours and the running balance, shown with two decimals like
              ' the grid.
              .EntireColumn.NumberFormat = "0.00"
            End With

            ' insert column headers
            .Cells(1, 1) = My.Resources.Language.List_Date
            .Cells(1, 2) = My.Resources.Language.List_Occurrence
            .Cells(1, 3) = My.Resources.Language.List_Should
            .Cells(1, 4) = My.Resources.Language.List_Have

            ' Data starts on row 2, below the headers.
            Dim i As Integer = 1

            For Each Row As DataGridViewRow In DgvOvertimeAccount.Rows
              i += 1

              .Cells(i, 1) = Row.Cells("ColDate").Value
              .Cells(i, 2) = Row.Cells("ColOccurrence").Value
              .Cells(i, 3) = Row.Cells("ColShould").Value
              ' ColHave is taken from the grid because the running balance exists only in grid
              ' cells, not in DtOvertime.
              .Cells(i, 4) = Row.Cells("ColHave").Value
            Next
          End With

          .ActiveWindow.Activate()
        Catch ex As Exception
          ' Any failure while building the sheet ends in a single error message, and the Excel
          ' instance is kept.
          MessageBox.Show(My.Resources.Language.Msg_ExcelError, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
      End With

      Me.Cursor = Cursors.Default
    End If
  End Sub

End Class
