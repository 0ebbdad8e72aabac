' Loads four sets of server data on demand into tables held in private fields: user records,
' expense rates, public holidays and flat rates. Each Get button calls a fetch function, and a
' Nothing result is read as an unreachable server, so that area's edit controls stay disabled. A
' successful fetch binds the table through a new BindingSource, and the grid's DataSourceChanged
' handler then rebuilds its columns. The new, update and export handlers use their table without a
' Nothing check, so they depend on OnLoad disabling them and the fetch enabling them. Update
' handlers call AcceptChanges only after the send reports success, and the tables are disposed
' with the control.
Imports System.Threading
Imports Excel = Microsoft.Office.Interop.Excel

Public Class UcAdministration

#Region "Start- and Disposedform"

    ''' <summary>
    ''' Table from the last user-record fetch. The tooltip handler calls Rows.Find on it with an
    ''' Ud_Id value, so the table must carry a single-column primary key that matches those ids.
    ''' </summary>
    Private DtUserRecords As DataTable
    ''' <summary>
    ''' Expense-rate table shared by the grid binding, the new-row, update and Excel export
    ''' handlers. It stays Nothing until the first successful fetch.
    ''' </summary>
    Private DtExpenseRates As DataTable
    ''' <summary>
    ''' Holiday table fetched with the argument -1. The grid reaches it only through DvPublicHolday,
    ''' while new rows are added to it directly.
    ''' </summary>
    Private DtPublicHolidays As DataTable
    ''' <summary>
    ''' View over DtPublicHolidays, sorted by Ph_Date and filtered to the Ph_State that equals the
    ''' selected CmbState index. It is recreated on each fetch and disposed before its table.
    ''' </summary>
    Private DvPublicHolday As DataView
    ''' <summary>
    ''' Flat-rate table read by position: row 0 holds breakfast, row 1 the km rate and row 2 the
    ''' reduction, each with its value in column index 2.
    ''' </summary>
    Private DtFlatRate As DataTable
    ''' <summary>
    ''' Row limit for the user-record fetch. NudLimit_ValueChanged copies it from NudLimit, and the
    ''' fetch saves it back to the settings.
    ''' </summary>
    Private MyLimit As Short

    ''' <summary>
    ''' Localizes all captions and tooltips, and disables every edit control until its data has been
    ''' fetched. It then configures the three grids and calls MyBase.OnLoad last, so handlers of the
    ''' Load event see controls that are already set up.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)

        GbUserRecords.Text = My.Resources.Language.App_UserRecords & ":"
        GbExpenseRates.Text = My.Resources.Language.App_ExpenseRatesAdministration & ":"
        GbPublicHolidays.Text = My.Resources.Language.App_LegalHolidays & ":"
        GbFlatRatesOther.Text = My.Resources.Language.App_FlatRatesOther & ":"
        LabBreakfast.Text = My.Resources.Language.App_BreakfastDededuction & ":"
        LabKm.Text = My.Resources.Language.App_KMFlatRate & ":"
        LabReduction.Text = My.Resources.Language.App_Reduction & ":"
        LabLimit.Text = My.Resources.Language.App_Limit & ":"

        ' Assigning the stored setting raises ValueChanged only when it differs from the spinner's
        ' current value. That event is what fills MyLimit.
        NudLimit.Value = My.Settings.UserRecordsLimit

        WtbGetUserRecords.Text = My.Resources.Language.But_GetUserRecords
        WtbGetUserRecords.ToolTipText = My.Resources.Language.ToolTip_UsersRetrieveRecordings

        WtbDeleteUserRecords.Text = My.Resources.Language.But_DeleteUserRecords
        WtbDeleteUserRecords.ToolTipText = My.Resources.Language.ToolTip_DeleteUserDataRecords

        WtbGetExpenseRates.Text = My.Resources.Language.But_GetExpenseRates
        WtbGetExpenseRates.ToolTipText = My.Resources.Language.ToolTip_RetrieveExpenseRecords

        WtbGetPublicHolidays.Text = My.Resources.Language.But_GetPublicHolidays
        WtbGetPublicHolidays.ToolTipText = My.Resources.Language.ToolTip_RetrievePublicHolidays

        WtbGetData.Text = My.Resources.Language.But_GetData
        WtbGetData.ToolTipText = My.Resources.Language.ToolTip_FlatRatesAndOther

        ' The delete button is enabled only after a fetch returns at least one user record.
        WtbDeleteUserRecords.Enabled = False

        ' These three handlers use DtExpenseRates without a Nothing check, so they must stay off
        ' until WtbGetExpenseRates_Click has loaded a table.
        ButNewExpenseRate.Enabled = False
        ButUpdateExpenseRate.Enabled = False
        ButExcelExpenseRates.Enabled = False

        ' ButNewPublicHoliday and ButUpdatePublicHoliday use DtPublicHolidays directly, and
        ' ButUpdateData uses DtFlatRate directly, so each stays disabled until its fetch succeeds.
        ButNewPublicHoliday.Enabled = False
        ButUpdatePublicHoliday.Enabled = False
        ButUpdateData.Enabled = False
        LabPublicHolidaysCount.Enabled = False
        ' The combo's item order follows MyFederalStates, so SelectedIndex doubles as the state
        ' number. It is used both in the Ph_State filter and in the state column of the user
        ' records. Setting index 0 raises SelectedIndexChanged, which does nothing while
        ' DtPublicHolidays is Nothing.
        CmbState.Items.AddRange(MyFederalStates)
        CmbState.SelectedIndex = 0
        CmbState.Enabled = False

        ' The flat-rate spinners are enabled together with ButUpdateData once DtFlatRate has
        ' loaded.
        NudBreakfast.Enabled = False
        NudKm.Enabled = False
        NudReduction.Enabled = False

        '@ Tooltips
        TtAdministration.SetToolTip(NudLimit, My.Resources.Language.ToolTip_LimitingNumberRecords_)

        TtAdministration.SetToolTip(ButNewExpenseRate, My.Resources.Language.ToolTip_InsertNewExpenseRate)
        TtAdministration.SetToolTip(ButUpdateExpenseRate, My.Resources.Language.ToolTip_SendChanges)
        TtAdministration.SetToolTip(ButExcelExpenseRates, My.Resources.Language.ToolTip_ExcelExport)

        TtAdministration.SetToolTip(ButNewPublicHoliday, My.Resources.Language.ToolTip_InsertNewPublicHoliday)
        TtAdministration.SetToolTip(ButUpdatePublicHoliday, My.Resources.Language.ToolTip_SendChanges)
        TtAdministration.SetToolTip(CmbState, My.Resources.Language.ToolTip_StateSelection)

        TtAdministration.SetToolTip(NudBreakfast, My.Resources.Language.ToolTip_BreakfastFlatRate)
        TtAdministration.SetToolTip(NudKm, My.Resources.Language.ToolTip_KmFlatRate)
        TtAdministration.SetToolTip(NudReduction, My.Resources.Language.ToolTip_Reduction)
        TtAdministration.SetToolTip(ButUpdateData, My.Resources.Language.ToolTip_SendChanges)

        ' Each grid goes through DgvDoubleBuffered with True before its properties are set.
        DgvDoubleBuffered(DgvUserRecords, True)
        ' The user-record grid is read-only with full-row selection and no row headers. The delete
        ' action is offered by the separate delete button instead.
        With DgvUserRecords
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            ' No columns are generated from the data source, so DgvUserRecords_DataSourceChanged
            ' must create every column, including its DataPropertyName.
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
            ' Selection colors come from user settings and are the same for all three grids.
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
        End With

        DgvDoubleBuffered(DgvExpenseRates, True)
        ' The expense-rate grid is editable. AllowUserToDeleteRows lets a selected row be removed
        ' with the Delete key, and the row is then marked deleted in DtExpenseRates until the next
        ' update sends it.
        With DgvExpenseRates
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = True
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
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
            ' RowHeaderSelect combined with visible row headers lets a click on the header select
            ' a whole row, which is what the Delete key removes.
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .RowHeadersVisible = True
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ReadOnly = False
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
        End With

        DgvDoubleBuffered(DgvPublicHolidays, True)
        ' The holiday grid is set up like the expense-rate grid: editable, rows deletable through
        ' the row header, and columns built in its DataSourceChanged handler.
        With DgvPublicHolidays
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = True
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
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
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .RowHeadersVisible = True
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ReadOnly = False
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
        End With

        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Releases the tables and the view held in the fields. The view is disposed before the table
    ''' it wraps, and the null-conditional calls cover areas that were never fetched.
    ''' </summary>
    Private Sub UcAdministration_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        '@ Tabellen verwerfen
        DtUserRecords?.Dispose()
        DtExpenseRates?.Dispose()
        DvPublicHolday?.Dispose()
        DtPublicHolidays?.Dispose()
        DtFlatRate?.Dispose()
    End Sub

#End Region

#Region "Limit"
    ''' <summary>
    ''' Stores the spinner value in the Short field. NudLimit.Value is a Decimal, so it is converted
    ''' implicitly here.
    ''' </summary>
    Private Sub NudLimit_ValueChanged(sender As Object, e As EventArgs) Handles NudLimit.ValueChanged
        MyLimit = NudLimit.Value
    End Sub

#End Region

#Region "PublicHolidays"
    ''' <summary>
    ''' Reapplies the state filter when another state is chosen. For example, the third entry gives
    ''' index 2 and the filter "Ph_State=2". The count label then shows only that state's rows.
    ''' Nothing happens before a fetch or when the fetched table has no rows.
    ''' </summary>
    Private Sub CmbState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbState.SelectedIndexChanged

        If DtPublicHolidays IsNot Nothing AndAlso DtPublicHolidays.Rows.Count > 0 AndAlso DvPublicHolday IsNot Nothing Then
            DvPublicHolday.RowFilter = "Ph_State=" & CmbState.SelectedIndex.ToString
            LabPublicHolidaysCount.Text = DvPublicHolday.Count.ToString
            ' Cells(1) is used because column 0 (the state) is hidden, and a hidden cell cannot
            ' become the current cell. The check skips states that have no holidays.
            If DgvPublicHolidays.Rows.Count > 0 Then
                DgvPublicHolidays.CurrentCell = DgvPublicHolidays.Rows(0).Cells(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Passes clicks on any of the four group boxes to the control's own OnClick, so subscribers to
    ''' this control's Click event receive them.
    ''' </summary>
    Private Sub GbUserRecords_Click(sender As Object, e As EventArgs) Handles GbUserRecords.Click, GbPublicHolidays.Click, GbExpenseRates.Click, GbFlatRatesOther.Click
        MyBase.OnClick(e)
    End Sub

#End Region

#Region "UserData"
    ''' <summary>
    ''' Rebuilds the columns each time DataSource is assigned. Other handlers address these columns
    ''' by index: 0 is the id, 4 the name, 5 the state, 6 the version and 7 the icon. Inserting or
    ''' reordering columns changes those indexes.
    ''' </summary>
    Private Sub DgvUserRecords_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvUserRecords.DataSourceChanged
        With DgvUserRecords
            '@ Spalten initialisieren
            .Columns.Clear()

            ' The hidden id column supplies the key for the phone and e-mail lookup in the tooltip
            ' handler.
            .Columns.Add("ColId", My.Resources.Language.List_No)
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).Visible = False
            .Columns(0).Width = 50
            .Columns(0).DataPropertyName = "Ud_Id"

            .Columns.Add("ColDate", My.Resources.Language.List_Date)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.BackColor = Color.LightGray
            .Columns(1).DefaultCellStyle.Format = "dd.MM.yy"
            .Columns(1).Width = 65
            .Columns(1).MinimumWidth = 65
            .Columns(1).DataPropertyName = "Ud_Date"

            ' The time column is bound to the same Ud_Date value as the date column and shows only
            ' its hours and minutes.
            .Columns.Add("ColTime", My.Resources.Language.List_Time)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.BackColor = Color.LightGray
            .Columns(2).DefaultCellStyle.Format = "HH:mm"
            .Columns(2).Width = 45
            .Columns(2).MinimumWidth = 45
            .Columns(2).DataPropertyName = "Ud_Date"

            .Columns.Add("ColOrganization", My.Resources.Language.List_Organization)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.BackColor = SystemColors.GradientActiveCaption
            .Columns(3).Width = 175
            .Columns(3).MinimumWidth = 175
            .Columns(3).DataPropertyName = "Ud_Organization"

            .Columns.Add("ColName", My.Resources.Language.List_Name)
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.BackColor = SystemColors.GradientActiveCaption
            .Columns(4).Width = 175
            .Columns(4).MinimumWidth = 175
            .Columns(4).DataPropertyName = "Ud_Name"

            ' Bound to the numeric state. CellFormatting swaps the number for the state name at
            ' display time.
            .Columns.Add("ColState", My.Resources.Language.List_FederalState)
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).DefaultCellStyle.BackColor = SystemColors.GradientActiveCaption
            .Columns(5).Width = 175
            .Columns(5).MinimumWidth = 175
            .Columns(5).DataPropertyName = "Ud_State"

            .Columns.Add("ColVersion", My.Resources.Language.List_Vision)
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.BackColor = Color.PowderBlue
            .Columns(6).Width = 55
            .Columns(6).MinimumWidth = 55
            .Columns(6).DataPropertyName = "Ud_AppVersion"

            ' An unbound image column at index 7. It has no DataPropertyName, and CellFormatting
            ' supplies its icon from the version in column 6.
            Dim MyColVesSym As New DataGridViewImageColumn
            With MyColVesSym
                .Name = "ColVesSym"
                .HeaderText = "V"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .SortMode = DataGridViewColumnSortMode.NotSortable
                .Width = 25
                .MinimumWidth = 25
                .ImageLayout = DataGridViewImageCellLayout.Normal
                .ValueType = GetType(Drawing.Image)
                .DefaultCellStyle.NullValue = Nothing
                .DefaultCellStyle.BackColor = Color.PowderBlue
            End With
            .Columns.Add(MyColVesSym)

            .Columns.Add("ColAppDirectory", My.Resources.Language.List_AppDirectory)
            .Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(8).DefaultCellStyle.BackColor = Color.PowderBlue
            .Columns(8).MinimumWidth = 300
            .Columns(8).DataPropertyName = "Ud_AppDirectory"

            ' The format "0 KB" only appends the unit text. The bound value is shown without
            ' scaling.
            .Columns.Add("ColSize", My.Resources.Language.List_Size)
            .Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.BackColor = Color.PowderBlue
            .Columns(9).DefaultCellStyle.Format = "0 KB"
            .Columns(9).Width = 75
            .Columns(9).MinimumWidth = 75
            .Columns(9).DataPropertyName = "Ud_AppSize"
            ' Mono binds a column to its DataPropertyName only as the column is added; a new binding
            ' context binds the columns again, now with their names.
            .BindingContext = New BindingContext()
        End With
    End Sub

    Private Sub DgvUserRecords_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvUserRecords.CellFormatting
        If e.ColumnIndex = 5 Then
            e.Value = MyFederalStates(CInt(e.Value))
            Exit Sub
        End If

        If e.ColumnIndex = 7 Then
            ' The version cell of the same row must hold a string that Version.Parse accepts, or
            ' an exception is raised here.
            Dim MyNewVersion As Version = Version.Parse(DgvUserRecords.Rows(e.RowIndex).Cells(6).Value.ToString)

            If My.Application.Info.Version.CompareTo(MyNewVersion) > 0 Then
                e.Value = My.Resources.error16
            Else
                e.Value = My.Resources.ok16
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a two-line tooltip for the name column from the row's Ud_Phone and Ud_EMail. Those
    ''' fields are not grid columns, so they are looked up in DtUserRecords by the id in hidden
    ''' column 0.
    ''' </summary>
    Private Sub DgvUserRecords_CellToolTipTextNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs) Handles DgvUserRecords.CellToolTipTextNeeded
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 4 AndAlso DtUserRecords IsNot Nothing AndAlso DtUserRecords.Rows.Count > 0 Then
            Dim MyId As Integer = CInt(DgvUserRecords.Rows(e.RowIndex).Cells(0).Value)

            Dim MyPhone As String = DtUserRecords.Rows.Find(MyId).Item("Ud_Phone").ToString

            e.ToolTipText = My.Resources.Language.List_Phone & ": " & MyPhone & Environment.NewLine & My.Resources.Language.List_EMail & ": " & DtUserRecords.Rows.Find(MyId).Item("Ud_EMail").ToString
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with Cancel as the default button. Only OK runs DeleteUserData. After
    ''' the call the delete button is disabled, and the wait cursor stays for a fixed 2.5 seconds
    ''' before the confirmation message appears.
    ''' </summary>
    Private Sub WtbDeleteUserRecords_Click(sender As Object, e As EventArgs) Handles WtbDeleteUserRecords.Click

        If MessageBox.Show(My.Resources.Language.Msg_RemoveUserData, My.Application.Info.Title,
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

            Cursor.Current = Cursors.WaitCursor

            DeleteUserData()

            WtbDeleteUserRecords.Enabled = False

            Thread.Sleep(2500)

            Cursor.Current = Cursors.Default

            MessageBox.Show(My.Resources.Language.Msg_UserDataRemoved, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Saves the current limit to the settings before fetching, so the next load of the control
    ''' shows the limit last used. The limit is then passed to the fetch.
    ''' </summary>
    Private Sub WtbGetUserRecords_Click(sender As Object, e As EventArgs) Handles WtbGetUserRecords.Click

        Cursor.Current = Cursors.WaitCursor

        My.Settings.UserRecordsLimit = MyLimit

        DtUserRecords = GetUserRecordsTable(MyLimit)
        ' A Nothing table means the fetch failed. In that case the grid keeps its previous binding
        ' and the delete button is turned off.
        If DtUserRecords IsNot Nothing Then
            DgvUserRecords.DataSource = New BindingSource(DtUserRecords, "") ' its own CurrencyManager, so the rebind in DataSourceChanged does not leave Mono a second one adding rows
            Cursor.Current = Cursors.Default

            ' An empty result leaves nothing to delete, so the delete button follows the row
            ' count.
            If DtUserRecords.Rows.Count > 0 Then
                WtbDeleteUserRecords.Enabled = True
            Else
                WtbDeleteUserRecords.Enabled = False
            End If

        Else
            Cursor.Current = Cursors.Default
            WtbDeleteUserRecords.Enabled = False
            MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

#End Region

#Region "ExpenseRates"
    ''' <summary>
    ''' Builds the expense-rate columns each time a new BindingSource is assigned. Only the id
    ''' column is read-only. The id, country, currency and rate columns sit at indexes 0 to 4, which
    ''' the validation, end-edit and new-row handlers rely on.
    ''' </summary>
    Private Sub DgvExpenseRates_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvExpenseRates.DataSourceChanged

        With DgvExpenseRates

            '@ Spalten initialisieren
            .Columns.Clear()

            .Columns.Add("ColId", My.Resources.Language.List_No)
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.BackColor = Color.LightGray
            .Columns(0).ReadOnly = True
            .Columns(0).Width = 50
            .Columns(0).MinimumWidth = 50
            .Columns(0).DataPropertyName = "Ex_Id"

            .Columns.Add("ColCountry", My.Resources.Language.List_Country)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).ReadOnly = False
            .Columns(1).Width = 200
            .Columns(1).MinimumWidth = 150
            .Columns(1).DataPropertyName = "Ex_Country"
            ' Columns.Add with a name and header text creates text box columns, so the casts are
            ' valid. MaxInputLength limits typing to 31 characters for the country and 3 for the
            ' currency.
            CType(.Columns(1), DataGridViewTextBoxColumn).MaxInputLength = 31

            .Columns.Add("ColCurrency", My.Resources.Language.List_Currency)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).ReadOnly = False
            .Columns(2).Width = 50
            .Columns(2).MinimumWidth = 75
            .Columns(2).DataPropertyName = "Ex_Currency"
            CType(.Columns(2), DataGridViewTextBoxColumn).MaxInputLength = 3

            .Columns.Add("ColHrs08", My.Resources.Language.List_From8Hrs)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' The format shows a euro sign after the number. The validation handler strips that
            ' sign before checking the entered text.
            .Columns(3).DefaultCellStyle.Format = "0.00 €"
            .Columns(3).ReadOnly = False
            .Columns(3).Width = 85
            .Columns(3).MinimumWidth = 75
            .Columns(3).DataPropertyName = "Ex_Hrs08"

            .Columns.Add("ColHrs24", My.Resources.Language.List_At24Hrs)
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Format = "0.00 €"
            .Columns(4).ReadOnly = False
            .Columns(4).Width = 85
            .Columns(4).MinimumWidth = 75
            .Columns(4).DataPropertyName = "Ex_Hrs24"

            ' Mono binds a column to its DataPropertyName only as the column is added; a new binding
            ' context binds the columns again, now with their names.
            .BindingContext = New BindingContext()
        End With
    End Sub

    ''' <summary>
    ''' Checks the two rate columns before an edit is committed. The euro sign is removed and the
    ''' rest must pass IsNumeric. For example, a typed "x" or "x €" fails, so Cancel keeps the
    ''' editor open until a number is entered.
    ''' </summary>
    Private Sub DgvExpenseRates_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DgvExpenseRates.CellValidating
        If e.ColumnIndex = 3 OrElse e.ColumnIndex = 4 Then
            Dim MyValue As String = e.FormattedValue.ToString.Replace("€", "")
            e.Cancel = Not IsNumeric(MyValue)
        End If
    End Sub

    ''' <summary>
    ''' Uppercases the currency once editing ends, so a typed "eur" is stored as "EUR". An empty
    ''' cell becomes an empty string.
    ''' </summary>
    Private Sub DgvExpenseRates_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvExpenseRates.CellEndEdit
        If e.ColumnIndex = 2 Then
            DgvExpenseRates.CurrentCell.Value = UCase(DgvExpenseRates.CurrentCell.Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Builds the holiday columns. The state column stays hidden because the view's filter already
    ''' limits the rows to one state, while date and name are editable. Index 1 must remain the date
    ''' column, because validation, the current-cell moves and the new-row search all read Cells(1).
    ''' </summary>
    Private Sub DgvPublicHolidays_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvPublicHolidays.DataSourceChanged

        With DgvPublicHolidays

            '@ Spalten initialisieren
            .Columns.Clear()

            .Columns.Add("ColState", "FS")
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.BackColor = Color.LightGray
            .Columns(0).ReadOnly = True
            .Columns(0).Width = 50
            .Columns(0).Visible = False
            .Columns(0).DataPropertyName = "Ph_State"

            .Columns.Add("ColDate", My.Resources.Language.List_Date)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Format = "dd.MM.yy"
            .Columns(1).ReadOnly = False
            .Columns(1).Width = 65
            .Columns(1).MinimumWidth = 65
            .Columns(1).DataPropertyName = "Ph_Date"

            .Columns.Add("ColName", My.Resources.Language.List_Name)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).ReadOnly = False
            .Columns(2).MinimumWidth = 150
            .Columns(2).Width = 150
            .Columns(2).DataPropertyName = "Ph_Name"
            ' Holiday names are limited to 50 typed characters.
            CType(.Columns(2), DataGridViewTextBoxColumn).MaxInputLength = 50

            ' Mono binds a column to its DataPropertyName only as the column is added; a new binding
            ' context binds the columns again, now with their names.
            .BindingContext = New BindingContext()
        End With

    End Sub

    ''' <summary>
    ''' Only the date column is checked. Text that IsDate rejects keeps the cell in edit mode.
    ''' </summary>
    Private Sub DgvPublicHolidays_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DgvPublicHolidays.CellValidating
        If e.ColumnIndex = 1 Then
            e.Cancel = Not IsDate(e.FormattedValue)
        End If
    End Sub

    ''' <summary>
    ''' Passes clicks on all three grids to the control's OnClick, in the same way as the group-box
    ''' handler.
    ''' </summary>
    Private Sub DgvExpenseRates_Click(sender As Object, e As EventArgs) Handles DgvExpenseRates.Click, DgvPublicHolidays.Click, DgvUserRecords.Click
        MyBase.OnClick(e)
    End Sub


    ''' <summary>
    ''' A successful fetch enables new, update and export together. A failed fetch disables all
    ''' three, even if an earlier table is still bound.
    ''' </summary>
    Private Sub WtbGetExpenseRates_Click(sender As Object, e As EventArgs) Handles WtbGetExpenseRates.Click

        Cursor.Current = Cursors.WaitCursor

        DtExpenseRates = GetExpenseRatesTable()
        If DtExpenseRates IsNot Nothing Then
            DgvExpenseRates.DataSource = New BindingSource(DtExpenseRates, "") ' its own CurrencyManager, so the rebind in DataSourceChanged does not leave Mono a second one adding rows
            ButNewExpenseRate.Enabled = True
            ButUpdateExpenseRate.Enabled = True
            ButExcelExpenseRates.Enabled = True
            Cursor.Current = Cursors.Default
        Else
            ButNewExpenseRate.Enabled = False
            ButUpdateExpenseRate.Enabled = False
            ButExcelExpenseRates.Enabled = False
            Cursor.Current = Cursors.Default
            MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Adds a row with the next id and default values, then puts the grid into edit mode on its
    ''' country cell.
    ''' </summary>
    Private Sub ButNewExpenseRate_Click(sender As Object, e As EventArgs) Handles ButNewExpenseRate.Click

        Dim MyNewRateId As Integer
        ' MAX over an empty table returns DBNull, so the first row gets id 1. Otherwise, for
        ' example, a largest id of 17 gives 18.
        Dim MyMaxId As Object = DtExpenseRates.Compute("MAX(Ex_Id)", vbNullString)
        If Not IsDBNull(MyMaxId) Then
            MyNewRateId = CInt(MyMaxId) + 1
        Else
            MyNewRateId = 1
        End If

        Dim MyNewRow As DataRow = DtExpenseRates.NewRow

        MyNewRow.Item("Ex_Id") = MyNewRateId
        MyNewRow.Item("Ex_Currency") = "EUR"
        MyNewRow.Item("Ex_Hrs08") = 0
        MyNewRow.Item("Ex_Hrs24") = 0

        ' The country is left unset here and is filled in by the edit that follows.
        DtExpenseRates.Rows.Add(MyNewRow)

        ' The grid columns sort automatically, so the new row's position is not known. The loop
        ' finds it by its id in column 0 instead.
        For Each MyDgvRow As DataGridViewRow In DgvExpenseRates.Rows

            If CInt(MyDgvRow.Cells(0).Value) = MyNewRateId Then

                DgvExpenseRates.CurrentCell = MyDgvRow.Cells(1)
                DgvExpenseRates.BeginEdit(True)

                Exit For

            End If
        Next

    End Sub

    ''' <summary>
    ''' Commits the cell being edited into the table before sending. Without EndEdit the last typed
    ''' value would not be part of the changes. Nothing happens when the table has no rows.
    ''' </summary>
    Private Sub ButUpdateExpenseRate_Click(sender As Object, e As EventArgs) Handles ButUpdateExpenseRate.Click
        If DtExpenseRates.Rows.Count > 0 Then

            Cursor.Current = Cursors.WaitCursor

            DgvExpenseRates.EndEdit()

            If UpdateExpenseRatesChanges(DtExpenseRates) Then
                Cursor.Current = Cursors.Default
                ' Row states are reset only after a successful send. After a failure, added,
                ' modified and deleted rows keep their states so that the next update can send
                ' them again.
                DtExpenseRates.AcceptChanges()

                MessageBox.Show(My.Resources.Language.Msg_ServerDataTransferSuccessful, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Exports the expense rates into a new, visible Excel workbook: a bold header row followed by
    ''' one row per rate, sorted by country. Excel is made visible before the cells are filled. Any
    ''' exception during filling shows the Excel error message.
    ''' </summary>
    Private Sub ButExcelExpenseRates_Click(sender As Object, e As EventArgs) Handles ButExcelExpenseRates.Click

        If DtExpenseRates.Rows.Count > 0 Then

            Dim MyApp As New Excel.Application
            If MyApp Is Nothing Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            Try
                Dim MyWorkBook As Excel.Workbook = MyApp.Workbooks.Add
                ' Excel collections are 1-based, so Sheets(1) is the workbook's first sheet.
                Dim MyWorksheet As Excel.Worksheet = MyWorkBook.Sheets(1)

                MyApp.Visible = True

                '@ Titel
                With MyWorksheet
                    MyWorksheet.Name = My.Resources.Language.App_ExpenseRatesAdministration
                    Dim MyR As Excel.Range = MyWorksheet.Range("a1")
                    MyR.EntireRow.Font.Bold = True
                    MyR.EntireColumn.ColumnWidth = 7
                    MyWorksheet.Range("b1").EntireColumn.ColumnWidth = 40
                    ' Columns D and E receive the two rate values and get the same euro format as
                    ' the grid.
                    MyWorksheet.Range("d1", "e1").EntireColumn.NumberFormat = "0.00 €"

                    .Cells(1, 1) = My.Resources.Language.List_No
                    .Cells(1, 2) = My.Resources.Language.List_Country
                    .Cells(1, 3) = My.Resources.Language.List_Currency
                    .Cells(1, 4) = My.Resources.Language.List_From8Hrs
                    .Cells(1, 5) = My.Resources.Language.List_At24Hrs
                End With

                '@ Exceltabelle füllen
                Dim MyRow As Integer = 1

                ' A separate view sorts by country without affecting the grid's own sort. A new
                ' DataView shows current rows only, so rows deleted in the grid but not yet sent
                ' are left out.
                Using MyView As New DataView
                    MyView.Table = DtExpenseRates
                    MyView.Sort = "Ex_Country"

                    ' MyRow starts at 1, the header row, so the first rate lands in row 2.
                    For Each MyRowView As DataRowView In MyView
                        MyRow += 1

                        MyWorksheet.Cells(MyRow, 1) = MyRowView.Item("Ex_Id")
                        MyWorksheet.Cells(MyRow, 2) = MyRowView.Item("Ex_Country").ToString
                        MyWorksheet.Cells(MyRow, 3) = MyRowView.Item("Ex_Currency").ToString
                        MyWorksheet.Cells(MyRow, 4) = MyRowView.Item("Ex_Hrs08")
                        MyWorksheet.Cells(MyRow, 5) = MyRowView.Item("Ex_Hrs24")
                    Next
                End Using

                MyWorksheet = Nothing
            Catch
                MessageBox.Show(My.Resources.Language.Msg_ExcelError, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub

#End Region

#Region "PublicHolidays"

    ''' <summary>
    ''' On success, a new sorted view is created over the fetched table, bound to the grid and
    ''' filtered to the selected state. The count label shows the filtered row count. On failure,
    ''' all holiday controls are disabled and the count is set to 0.
    ''' </summary>
    Private Sub WtbGetPublicHolidays_Click(sender As Object, e As EventArgs) Handles WtbGetPublicHolidays.Click

        Cursor.Current = Cursors.WaitCursor

        DtPublicHolidays = GetPublicHolidaysTable(-1)
        If DtPublicHolidays IsNot Nothing Then

            DvPublicHolday = New DataView
            With DvPublicHolday
                .Table = DtPublicHolidays
                .Sort = "Ph_Date"
            End With
            DgvPublicHolidays.DataSource = New BindingSource(DvPublicHolday, "") ' its own CurrencyManager, so the rebind in DataSourceChanged does not leave Mono a second one adding rows
            DvPublicHolday.RowFilter = "Ph_State=" & CmbState.SelectedIndex.ToString ' after the BindingSource, which sets its own empty Filter on the view under Mono

            ButNewPublicHoliday.Enabled = True
            ButUpdatePublicHoliday.Enabled = True
            CmbState.Enabled = True
            LabPublicHolidaysCount.Enabled = True
            ' The count is read after the filter is set, so it is the count for the selected state
            ' only.
            LabPublicHolidaysCount.Text = DvPublicHolday.Count.ToString

            Cursor.Current = Cursors.Default
        Else
            ButNewPublicHoliday.Enabled = False
            ButUpdatePublicHoliday.Enabled = False
            CmbState.Enabled = False
            LabPublicHolidaysCount.Enabled = False
            LabPublicHolidaysCount.Text = "0"
            Cursor.Current = Cursors.Default
            MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Adds a holiday for the selected state, dated today, with an empty name. The state filter
    ''' therefore keeps the new row visible.
    ''' </summary>
    Private Sub ButNewPublicHoliday_Click(sender As Object, e As EventArgs) Handles ButNewPublicHoliday.Click

        Dim MyState As Integer = CmbState.SelectedIndex
        ' The time part is stripped so that the new row's date can equal the grid value in the
        ' search below.
        Dim MyDate As Date = Now.Date

        Dim MyNewRow As DataRow = DtPublicHolidays.NewRow

        MyNewRow.Item("Ph_State") = MyState
        MyNewRow.Item("Ph_Date") = MyDate
        MyNewRow.Item("Ph_Name") = ""

        DtPublicHolidays.Rows.Add(MyNewRow)

        ' The view is sorted by Ph_Date, so the loop stops at the first visible row dated today
        ' and opens its date cell for editing.
        For Each MyDgvRow As DataGridViewRow In DgvPublicHolidays.Rows

            If CDate(MyDgvRow.Cells(1).Value) = MyDate Then

                DgvPublicHolidays.CurrentCell = MyDgvRow.Cells(1)
                DgvPublicHolidays.BeginEdit(True)

                Exit For

            End If
        Next

    End Sub

    ''' <summary>
    ''' Works like the expense-rate update. The edit is committed first, then the changes are sent,
    ''' and AcceptChanges runs only after a successful send.
    ''' </summary>
    Private Sub ButUpdatePublicHoliday_Click(sender As Object, e As EventArgs) Handles ButUpdatePublicHoliday.Click
        If DtPublicHolidays.Rows.Count > 0 Then

            Cursor.Current = Cursors.WaitCursor

            DgvPublicHolidays.EndEdit()

            If UpdatePublicHolidaysChanges(DtPublicHolidays) Then
                Cursor.Current = Cursors.Default
                DtPublicHolidays.AcceptChanges()

                MessageBox.Show(My.Resources.Language.Msg_ServerDataTransferSuccessful, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub

#End Region

#Region "Data"
    ''' <summary>
    ''' Loads the flat rates and copies the values of the first three rows into the three spinners.
    ''' The table must have at least three rows, and each value must lie within its spinner's
    ''' Minimum and Maximum, because an out-of-range Value assignment throws.
    ''' </summary>
    Private Sub WtbGetData_Click(sender As Object, e As EventArgs) Handles WtbGetData.Click

        Cursor.Current = Cursors.WaitCursor

        DtFlatRate = GetFlatRateTable()
        If DtFlatRate IsNot Nothing Then

            NudBreakfast.Enabled = True
            NudKm.Enabled = True
            NudReduction.Enabled = True

            ButUpdateData.Enabled = True

            ' The row order fixes the meaning: row 0 is breakfast, row 1 the km rate and row 2 the
            ' reduction.
            Dim MyRow As DataRow = DtFlatRate.Rows(0)
            NudBreakfast.Value = CDec(MyRow.Item(2))
            MyRow = DtFlatRate.Rows(1)
            NudKm.Value = CDec(MyRow.Item(2))
            MyRow = DtFlatRate.Rows(2)
            NudReduction.Value = CDec(MyRow.Item(2))

            Cursor.Current = Cursors.Default
        Else

            NudBreakfast.Enabled = False
            NudKm.Enabled = False
            NudReduction.Enabled = False

            ButUpdateData.Enabled = False

            Cursor.Current = Cursors.Default
            MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Writes the spinner values back into column 2 of the three rows, sends the table, and accepts
    ''' the changes on success. With any row count other than three, nothing is written or sent.
    ''' </summary>
    Private Sub ButUpdateData_Click(sender As Object, e As EventArgs) Handles ButUpdateData.Click

        If DtFlatRate.Rows.Count = 3 Then

            Cursor.Current = Cursors.WaitCursor

            DtFlatRate.Rows(0).Item(2) = NudBreakfast.Value
            DtFlatRate.Rows(1).Item(2) = NudKm.Value
            DtFlatRate.Rows(2).Item(2) = NudReduction.Value

            If UpdateFlatRateChanges(Me.DtFlatRate) Then

                Cursor.Current = Cursors.Default
                DtFlatRate.AcceptChanges()

                MessageBox.Show(My.Resources.Language.Msg_ServerDataTransferSuccessful, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Cursor.Current = Cursors.Default
                MessageBox.Show(My.Resources.Language.Msg_ServerCannotReached, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

#End Region

End Class
