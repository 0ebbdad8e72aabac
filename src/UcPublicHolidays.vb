''' <summary>
''' Shows the rows of AppDataSet.PubHoliday and AppDataSet.OwnHolidays in two grids and lists
''' possible bridge days as labels in a panel. Each grid is bound to a DataView sorted by date.
''' Assigning its DataSource in OnLoad raises DataSourceChanged, which adds the grid's four columns.
''' CellFormatting then fills the unbound remaining-days column and colours the row from that count.
''' CalculateBridgeDays rebuilds the panel from the public-holiday table with the same past, today,
''' within-a-week colour scheme. A new own holiday is entered through the date cell of the new row,
''' which CellValidating turns into a data row together with OwnHolidaysGrid.
''' </summary>
Public Class UcPublicHolidays

    ''' <summary>
    ''' Backing value of State; the setter also updates the state label, so assign through State
    ''' rather than this field.
    ''' </summary>
    Private MyState As Integer
    ''' <summary>
    ''' Data source of DgvPublicHolidays; OnLoad sets its table and sorts it by Ph_Date, so the grid
    ''' rows come in date order.
    ''' </summary>
    Private WithEvents MyPublicHolidays As New DataView
    ''' <summary>
    ''' Data source of DgvOwnHolidays, sorted by Oh_Date in OnLoad; CellValidating relies on that
    ''' order, because Find on this view returns the position of a date, which is also its grid row
    ''' index.
    ''' </summary>
    Private WithEvents MyOwnHolidays As New DataView

    ' Eigene Events
    Public Event ManualOnlineUpdate(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Rebuilds the bridge-day list from scratch on each call. A holiday on a Tuesday yields the
    ''' Monday before it, and one on a Thursday yields the Friday after it. Each bridge day that is
    ''' not itself in PubHoliday becomes one label. Holidays on other weekdays produce nothing.
    ''' </summary>
    Public Sub CalculateBridgeDays()
        ' Clearing first keeps repeated calls from stacking a second set of labels over the first.
        PanBridgeDays.Controls.Clear() ' Tabelle leeren
        ' Each label adds 20 before it is placed, so the first label sits at Top 5, the second at
        ' 25 and the third at 45.
        Dim Y As Integer = -15 ' Startposition Y der Tabelle

        Dim FontRegular As New Font("Microsoft Sans Serif", 10)
        Dim FontDone As New Font("Microsoft Sans Serif", 10, FontStyle.Strikeout)

        Dim ColorNone As Color = SystemColors.ControlText
        Dim ColorNegativ As Color = Color.Red
        Dim ColorToday As Color = Color.Green
        Dim ColorFuture As Color = Color.Blue

        ' With an empty table the panel stays empty after the clear above.
        If AppDataSet.PubHoliday.Rows.Count > 0 Then ' Ist daten vorhanden
            ' A separate view sorted by Ph_Date makes the labels appear in date order; the Using
            ' block disposes it when the loop ends.
            Dim NewView As New DataView With {.Table = AppDataSet.PubHoliday, .Sort = "Ph_Date"}
            Using RowView As DataView = NewView
                For Each MyRow As DataRowView In RowView
                    Dim MyDate As Date = CDate(MyRow.Item("Ph_Date"))
                    Dim MyBridge1, MyBridge2 As Date
                    Dim MyFont As Font
                    Dim MyColor As Color
                    Dim MyText As String

                    ' FEIERTAG IST DIENSTAG
                    If MyDate.DayOfWeek = DayOfWeek.Tuesday Then
                        ' For a Tuesday holiday the bridge day is the Monday one day earlier.
                        MyBridge1 = MyDate.AddDays(-1)

                        'Farbe bestimmen
                        If MyBridge1.Date < Now.Date Then ' Vergangen
                            ' A bridge day already past is shown struck through in red.
                            MyFont = FontDone ' Schriftart
                            MyColor = ColorNegativ ' Textfarbe
                        ElseIf MyBridge1.Date = Now.Date Then ' Heute
                            MyFont = FontRegular ' Schriftart
                            MyColor = ColorToday ' Textfarbe
                        ElseIf MyBridge1.Date < DateAdd(DateInterval.Day, 7, Now.Date) Then ' Bald
                            MyFont = FontRegular ' Schriftart
                            MyColor = ColorFuture ' Textfarbe
                        Else ' Weit weg
                            MyFont = FontRegular
                            MyColor = ColorNone
                        End If

                        'Text
                        If IsNothing(ModApplication.AppDataSet.PubHoliday.FindByPh_Date(MyBridge1)) Then
                            ' The label reads as the bridge day's long date, followed in brackets
                            ' by the holiday's day and month without padding, each with a trailing
                            ' dot, and then the holiday name.
                            MyText = MyBridge1.ToLongDateString & String.Format(" ({0}.{1}. {2})", MyDate.Day, MyDate.Month, MyRow.Item("Ph_Name").ToString)
                            Y += 20 ' Zeilenabstand

                            'Label erzeugen
                            Dim myLabel As New Label With {
                            .Font = MyFont,
                            .Text = MyText,
                            .Top = Y,
                            .Left = 15,
                            .AutoSize = True,
                            .ForeColor = MyColor
                            }
                            ' The panel takes ownership of the label, so the Clear at the start of
                            ' the next call removes it.
                            PanBridgeDays.Controls.Add(myLabel) ' Label zum Panel hinzufügen
                        End If
                        Continue For

                    ' FEIERTAG IST DONNERSTAG
                    ElseIf MyDate.DayOfWeek = DayOfWeek.Thursday Then

                        ' For a Thursday holiday the bridge day is the Friday one day later; the
                        ' colour and text rules match the Tuesday branch.
                        MyBridge2 = MyDate.AddDays(1)
                        'Farbe bestimmen
                        If MyBridge2.Date < Now.Date Then ' Vergangen
                            MyFont = FontDone ' Schriftart
                            MyColor = ColorNegativ ' Textfarbe
                        ElseIf MyBridge2.Date = Now.Date Then ' Heute
                            MyFont = FontRegular ' Schriftart
                            MyColor = ColorToday ' Textfarbe
                        ElseIf MyBridge2.Date < DateAdd(DateInterval.Day, 7, Now.Date) Then ' Bald
                            MyFont = FontRegular ' Schriftart
                            MyColor = ColorFuture ' Textfarbe
                        Else ' Weit weg
                            MyFont = FontRegular
                            MyColor = ColorNone
                        End If

                        'Text
                        If IsNothing(ModApplication.AppDataSet.PubHoliday.FindByPh_Date(MyBridge2)) Then
                            MyText = MyBridge2.ToLongDateString & String.Format(" ({0}.{1}. {2})", MyDate.Day, MyDate.Month, MyRow.Item("Ph_Name").ToString)
                            Y += 20 ' Zeilenabstand

                            'Label erzeugen
                            Dim myLabel As New Label With {
                            .Font = MyFont,
                            .Text = MyText,
                            .Top = Y,
                            .Left = 15,
                            .AutoSize = True,
                            .ForeColor = MyColor
                            }
                            PanBridgeDays.Controls.Add(myLabel) ' Label zum Panel hinzufügen
                        End If
                    End If

                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The value is an index into MyFederalStates, which supplies the text shown in LabStateValue.
    ''' </summary>
    Public Property State() As Integer
        Get
            Return MyState
        End Get
        Set(ByVal value As Integer)
            MyState = value
            ' The label is updated on every assignment, including assignments of the current
            ' value.
            LabStateValue.Text = MyFederalStates(value)
        End Set
    End Property

    ''' <summary>
    ''' Texts, views and grid settings are set before MyBase.OnLoad, so handlers of the Load event
    ''' see fully configured grids.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Text
        GbPublicHolidays.Text = My.Resources.Language.App_LegalHolidays & ":"
        GbBridgeDays.Text = My.Resources.Language.App_PossibleBridgeDays & ":"
        GbOwnHolidays.Text = My.Resources.Language.App_OwnHolidays & ":"
        LabState.Text = My.Resources.Language.App_State2 & ":"
        LabPublicHolidayInfo.Text = My.Resources.Language.Info_PublicHoliday
        LabOwnHolidays.Text = My.Resources.Language.Info_OwnHoliday

        WtbPickUpOnline.Text = My.Resources.Language.App_PickUpOnline
        WtbPickUpOnline.ToolTipText = My.Resources.Language.ToolTip_UpdatePublicHolidays

        ' DataViews
        MyPublicHolidays.Table = AppDataSet.PubHoliday
        ' The sort on this view sets the row order of the public-holiday grid.
        MyPublicHolidays.Sort = "Ph_Date"
        MyOwnHolidays.Table = AppDataSet.OwnHolidays
        MyOwnHolidays.Sort = "Oh_Date"

        ' PublicHolidays
        ModApplication.DgvDoubleBuffered(DgvPublicHolidays, True)
        With DgvPublicHolidays
            ' Generic
            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' AutoGenerateColumns is off before the DataSource is assigned, so the grid holds only
            ' the columns that DgvPublicHolidays_DataSourceChanged adds.
            .AutoGenerateColumns = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .EnableHeadersVisualStyles = False
            .BackgroundColor = SystemColors.AppWorkspace

            ' Appearance
            .DefaultCellStyle.BackColor = SystemColors.Window
            .DefaultCellStyle.ForeColor = SystemColors.ControlText
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)
            .BorderStyle = BorderStyle.FixedSingle
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .RowHeadersVisible = False
            ' The public-holiday grid is display only; rows are neither edited, added nor deleted
            ' here.
            .ReadOnly = True
            .RowsDefaultCellStyle.SelectionBackColor = My.Settings.TableSelectionBackColor
            .RowsDefaultCellStyle.SelectionForeColor = My.Settings.TableSelectionForeColor

            ' Columns.ColumnHeaders
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 26
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.WindowText
            .ColumnHeadersDefaultCellStyle.SelectionForeColor = SystemColors.HighlightText
            .ColumnHeadersDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)

            ' Rows
            .RowTemplate.Height = 21

            ' ToolTips
            .ShowCellToolTips = False

            ' Columns
            .ColumnHeadersVisible = True
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            ' DataBinding
            .StandardTab = True
            ' This assignment raises DataSourceChanged, which adds the columns. Each further raise
            ' would add four more, so the grid is bound only once.
            .DataSource = New BindingSource(MyPublicHolidays, "") ' its own CurrencyManager, so the rebind below does not leave Mono a second one adding rows
            .BindingContext = New BindingContext ' Mono links columns added in DataSourceChanged only on a new binding
        End With

        ' OwnHolidays
        ModApplication.DgvDoubleBuffered(DgvOwnHolidays, True)
        With DgvOwnHolidays
            ' Generic
            .AllowDrop = False
            ' Adding and deleting are allowed here, unlike the public-holiday grid; the new row is
            ' handled by OwnHolidaysGrid and CellValidating.
            .AllowUserToAddRows = True
            .AllowUserToDeleteRows = True
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .EnableHeadersVisualStyles = False
            .BackgroundColor = SystemColors.AppWorkspace

            ' Appearance
            .DefaultCellStyle.BackColor = SystemColors.Window
            .DefaultCellStyle.ForeColor = SystemColors.ControlText
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)
            .BorderStyle = BorderStyle.FixedSingle
            ' With row headers visible and RowHeaderSelect, a click on a row header selects the
            ' whole row, so the user can delete it.
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .RowHeadersVisible = True
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ReadOnly = False
            .RowsDefaultCellStyle.SelectionBackColor = My.Settings.TableSelectionBackColor
            .RowsDefaultCellStyle.SelectionForeColor = My.Settings.TableSelectionForeColor

            ' Columns.ColumnHeaders
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 26
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Control
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.WindowText
            .ColumnHeadersDefaultCellStyle.SelectionForeColor = SystemColors.HighlightText
            .ColumnHeadersDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)

            ' Rows
            .RowTemplate.Height = 21

            ' ToolTips
            .ShowCellToolTips = False

            ' Columns
            .ColumnHeadersVisible = True
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            ' DataBinding
            .StandardTab = False
            ' Binding raises DgvOwnHolidays_DataSourceChanged, which adds the four editable and
            ' read-only columns.
            .DataSource = New BindingSource(MyOwnHolidays, "") ' its own CurrencyManager, so the rebind below does not leave Mono a second one adding rows
            .BindingContext = New BindingContext ' Mono links columns added in DataSourceChanged only on a new binding
        End With

        ' Raises the Load event only after both grids are set up.
        MyBase.OnLoad(e)
    End Sub


    ''' <summary>
    ''' The two DataViews are created with the control and are disposed with it.
    ''' </summary>
    Private Sub UcPublicHolidays_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        MyOwnHolidays.Dispose()
        MyPublicHolidays.Dispose()
    End Sub

    '  BRIDGE DAYS
    Private Sub TlpPublicHolidays_Click(sender As Object, e As EventArgs) Handles TlpPublicHolidays.Click
        ' Clicks on child controls are passed on as a click on this control, so a handler of its
        ' Click event also sees clicks inside the table layout, the panel and the grids.
        MyBase.OnClick(e)
    End Sub
    Private Sub PanBridgeDays_Click(sender As Object, e As EventArgs) Handles PanBridgeDays.Click
        MyBase.OnClick(e)
    End Sub

    '  PUBLIC HOLIDAYS
    Private Sub DgvPublicHolidays_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvPublicHolidays.DataSourceChanged
        ' Columns 0 and 1 both bind to Ph_Date. The "ddd" format makes column 0 show the
        ' abbreviated weekday name, while column 1 shows the date itself.
        With DgvPublicHolidays
            'COLUMN INIT : Public Holidays
            .Columns.Add("ColHol_Date_Day", My.Resources.Language.List_Day)
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Format = "ddd"
            .Columns(0).Width = 40
            .Columns(0).DataPropertyName = "Ph_Date"

            .Columns.Add("ColHol_Date", My.Resources.Language.List_Date)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 90
            .Columns(1).DataPropertyName = "Ph_Date"

            .Columns.Add("ColHol_Name", My.Resources.Language.List_Name)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).MinimumWidth = 175
            .Columns(2).DataPropertyName = "Ph_Name"

            ' The remaining-days column has no DataPropertyName; its value comes only from
            ' DgvPublicHolidays_CellFormatting.
            .Columns.Add("ColRemaining", My.Resources.Language.List_Remaining)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).Width = 65
        End With
    End Sub
    ''' <summary>
    ''' Only the formatting of column 3 does any work here. That event is also where the whole row
    ''' gets its font and colour, so the row style follows each repaint of that cell.
    ''' </summary>
    Private Sub DgvPublicHolidays_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvPublicHolidays.CellFormatting

        ' COLUMN REMAINING FORMATTING
        If e.ColumnIndex.Equals(3) Then 'Column Remaining
            ' The date comes from cell 1; a row without a date value gets neither a count nor a
            ' style.
            If IsDate(DgvPublicHolidays.Rows(e.RowIndex).Cells(1).Value) Then
                Dim Holiday, Today As Date
                Holiday = CDate(DgvPublicHolidays.Rows(e.RowIndex).Cells(1).Value).Date
                Today = Now.Date
                ' Whole days from today to the holiday. A holiday four days ahead gives 4 (blue),
                ' today gives 0 (green), and yesterday gives -1 (red).
                Dim Remaining As Long = DateDiff(DateInterval.Day, Today, Holiday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                ' Replacing e.Value shows the count in the unbound cell without storing it in the
                ' table.
                e.Value = Remaining

                If Remaining < 0 Then
                    ' For a past holiday the whole row is struck through, while the remaining-days
                    ' cell itself is set back to a regular font so its negative count stays
                    ' readable.
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Strikeout) 'Row Font
                    If e.ColumnIndex.Equals(3) Then
                        DgvPublicHolidays.Rows(e.RowIndex).Cells(3).Style.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Cell Font
                    End If
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Red 'Text Color
                ElseIf Remaining = 0 Then
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Green 'Text Color
                ElseIf Remaining < 7 Then
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Blue 'Text Color
                Else
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvPublicHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = SystemColors.ControlText 'Text Color
                End If
            End If
        End If
    End Sub
    Private Sub DgvPublicHolidays_Click(sender As Object, e As EventArgs) Handles DgvPublicHolidays.Click
        MyBase.OnClick(e)
    End Sub

    '  OWN HOLIDAYS
    Private Sub DgvOwnHolidays_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvOwnHolidays.DataSourceChanged
        ' Same column layout as the public-holiday grid, bound to Oh_Date and Oh_Name. Columns 0
        ' and 3 are read-only, and the editable date and name columns get their own back colour.
        With DgvOwnHolidays
            'COLUMN INIT : Own Holidays
            .Columns.Add("ColHol_Date_Day", My.Resources.Language.List_Day)
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Format = "ddd"
            .Columns(0).Width = 40
            .Columns(0).ReadOnly = True
            .Columns(0).DataPropertyName = "Oh_Date"

            .Columns.Add("ColHol_Date", My.Resources.Language.List_Date)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1
            .Columns(1).Width = 90
            .Columns(1).DataPropertyName = "Oh_Date"

            .Columns.Add("ColHol_Name", My.Resources.Language.List_Name)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1
            .Columns(2).MinimumWidth = 175
            .Columns(2).DataPropertyName = "Oh_Name"
            ' Limits a typed name to 50 characters in the editor.
            DirectCast(.Columns(2), DataGridViewTextBoxColumn).MaxInputLength = 50

            .Columns.Add("ColRemaining", My.Resources.Language.List_Remaining)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).Width = 65
            .Columns(3).ReadOnly = True
        End With
    End Sub
    ''' <summary>
    ''' Same remaining-days logic as DgvPublicHolidays_CellFormatting, applied to the own-holidays
    ''' grid. A new row has no date in cell 1, so its count stays empty.
    ''' </summary>
    Private Sub DgvOwnHolidays_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvOwnHolidays.CellFormatting

        ' COLUMN REMAINING FORMATTING
        If e.ColumnIndex.Equals(3) Then 'Column Remaining
            If IsDate(DgvOwnHolidays.Rows(e.RowIndex).Cells(1).Value) Then
                Dim Holiday, Today As Date
                Holiday = CDate(DgvOwnHolidays.Rows(e.RowIndex).Cells(1).Value).Date
                Today = Now.Date
                ' For example, a holiday entered for three days ahead shows 3 and a blue row; once
                ' it has passed, the row turns red and struck through.
                Dim Remaining As Long = DateDiff(DateInterval.Day, Today, Holiday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                e.Value = Remaining

                If Remaining < 0 Then
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Strikeout) 'Row Font
                    If e.ColumnIndex.Equals(3) Then
                        DgvOwnHolidays.Rows(e.RowIndex).Cells(3).Style.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Cell Font
                    End If
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Red 'Text Color
                ElseIf Remaining = 0 Then
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Green 'Text Color
                ElseIf Remaining < 7 Then
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Blue 'Text Color
                Else
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular) 'Row Font
                    DgvOwnHolidays.Rows(e.RowIndex).DefaultCellStyle.ForeColor = SystemColors.ControlText 'Text Color
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates only the date column. For an existing row a parsable date is let through to be
    ''' committed by the grid; for the new row the holiday is added here instead.
    ''' </summary>
    Private Sub DgvOwnHolidays_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DgvOwnHolidays.CellValidating

        ' Column 2, the name, has no check here beyond its input length.
        Select Case e.ColumnIndex
            Case 1 ' DATE COLUMN
                ' Receives the parsed date, which is used later in the deferred add below.
                Dim newDate As Date
                ' Text that does not parse as a date, a cleared cell included, is rejected.
                ' e.Cancel keeps the cell in edit mode until a valid date is entered. Only column
                ' 1 is checked here. The typed text is read from the cell, as Mono passes the date
                ' it parsed in FormattedValue (a cleared cell as 1 January 0001).
                If Not Date.TryParse(DgvOwnHolidays.CurrentCell.EditedFormattedValue.ToString, newDate) Then
                    MessageBox.Show(My.Resources.Language.Msg_DateFormat,
                                My.Application.Info.Title,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                    ' Rejects the text; the existing note above explains why the cell stays in
                    ' edit mode.
                    e.Cancel = True
                ElseIf DgvOwnHolidays.Rows(e.RowIndex).DataBoundItem Is Nothing Then
                    ' Under Mono the new row has no data row behind it (see OwnHolidaysGrid): the
                    ' typed holiday is added once Mono is done with the cell, and its name cell is
                    ' made current. A date already listed is only made current.
                    e.Cancel = True
                    ' BeginInvoke runs the add after this event and the grid's own handling of the
                    ' cell have finished. The edit in the new row is first cancelled, so the typed
                    ' text does not also reach the grid. The row is then added to the table, and
                    ' the bound view shows it in sorted order.
                    BeginInvoke(Sub()
                                    DgvOwnHolidays.CancelEdit()
                                    DgvOwnHolidays.Focus()
                                    ' The name is left empty. If the date already has a row, no
                                    ' second row is added.
                                    If AppDataSet.OwnHolidays.FindByOh_Date(newDate) Is Nothing Then AppDataSet.OwnHolidays.AddOwnHolidaysRow(newDate, Nothing)
                                    ' Find on the sorted view gives the row's position, which is
                                    ' also its grid row index, so the user continues in the name
                                    ' cell of the new or existing holiday.
                                    DgvOwnHolidays.CurrentCell = DgvOwnHolidays.Rows(MyOwnHolidays.Find(newDate)).Cells(2)
                                End Sub)
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Every data error in this grid shows the date-format message, whatever its cause.
    ''' </summary>
    Private Sub DgvOwnHolidays_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvOwnHolidays.DataError
        ' Mono parses a typed date before CellValidating, so a text that is no date is refused
        ' here, as is a name typed into the new row before its date; the cell stays in edit mode.
        MessageBox.Show(My.Resources.Language.Msg_DateFormat,
                        My.Application.Info.Title,
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Forwarded like the other child clicks, so the control's Click event also fires for clicks in
    ''' this grid.
    ''' </summary>
    Private Sub DgvOwnHolidays_Click(sender As Object, e As EventArgs) Handles DgvOwnHolidays.Click
        MyBase.OnClick(e)
    End Sub

    '  WORKTIME BUTTON
    Private Sub WtbPickUpOnline_Click(sender As Object, e As EventArgs) Handles WtbPickUpOnline.Click
        ' Only raises the event; the online update itself is left to the subscriber.
        RaiseEvent ManualOnlineUpdate(Me, New EventArgs)
    End Sub
End Class

''' <summary>
''' The own-holidays grid. Mono's DataGridView adds a data row in OnUserAddedRow whenever its
''' current cell reaches the new row, also when it moves the cell there itself: right after
''' adding, as its CurrencyManager moves to the added row, and after ending or cancelling an
''' edit in it. Each further add ended the row before, still empty. So the new row stays the
''' grid's own; UcPublicHolidays adds the holiday once its date is typed.
''' </summary>
Public Class OwnHolidaysGrid
    Inherits DataGridView

    ''' <summary>
    ''' MyBase.OnUserAddedRow is not called, so Mono does not add a data row here and the
    ''' UserAddedRow event is not raised to subscribers. When no cell is being edited and the
    ''' current row is not the new row, the current cell goes back to the same column in the new
    ''' row. For example, with three data rows the new row is index 3; a current cell moved to row
    ''' 2, column 1 is set to row 3, column 1.
    ''' </summary>
    Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
        ' Entering the new row moved Mono's CurrencyManager to the last data row, and the current
        ' cell went with it; it is put back. (.NET raises this once a cell of the row is edited.)
        If Not IsCurrentCellInEditMode AndAlso CurrentCellAddress.Y <> NewRowIndex Then CurrentCell = Rows(NewRowIndex).Cells(CurrentCellAddress.X)
    End Sub
End Class
