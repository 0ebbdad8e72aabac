' Shows the expense rate table from the application data set in a grid where only the percentage
' extra and the home-country flag can be edited. OnLoad sets the texts and wraps the ExpenseRates
' table in a BindingSource sorted by country. It assigns that source to the grid last, which fires
' DataSourceChanged, where the nine columns are built; every later handler addresses them by that
' fixed order. Columns 6 and 7 are unbound and computed from the base rates and the extra. The
' online button fetches nothing itself; it only raises ManualOnlineUpdate for the host to handle.
Imports Wt3_Button

Public Class UcExpenseRates

#Region "   ==================== UserControl Properties ===================="

    ''' <summary>
    ''' Subscribers receive this control as sender and an empty EventArgs; any actual update has to
    ''' be done by the handler in the containing form.
    ''' </summary>
    Public Event ManualOnlineUpdate As ManualOnlineUpdateEventHandler


#End Region


    ''' <summary>
    ''' All setup runs before the base OnLoad, so handlers of the Load event already find the grid
    ''' configured and bound.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        LabExpenseRatesInfo.Text = My.Resources.Language.Info_PercentageSurcharge
        LabExpenseRatesInfo2.Text = My.Resources.Language.Info_ExpenseRates
        LabExpenseRatesInfo3.Text = My.Resources.Language.Info_OnlyOneCountry

        WtbPickUpOnline.Text = My.Resources.Language.App_PickUpOnline
        WtbPickUpOnline.ToolTipText = My.Resources.Language.ToolTip_UpdateExpenseFlatRates

        ' The sort keeps rows ordered by country name. The BindingSource created here is released
        ' again in the Disposed handler.
        BsExpenseRates = New BindingSource With {
            .DataSource = ModApplication.AppDataSet.ExpenseRates,
            .Sort = "Ex_Country"}

        DgvDoubleBuffered(DgvExpenseRates, True)

        With DgvExpenseRates

            .AllowDrop = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' This must be False before DataSource is assigned below. Otherwise the grid would
            ' generate its own columns from the table next to the ones built in DataSourceChanged,
            ' and the fixed column indexes would no longer match.
            .AutoGenerateColumns = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .EnableHeadersVisualStyles = False
            .BackgroundColor = SystemColors.AppWorkspace
            .DefaultCellStyle.BackColor = SystemColors.Window
            .DefaultCellStyle.ForeColor = SystemColors.ControlText
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)

            .BorderStyle = BorderStyle.FixedSingle
            ' Single-cell selection without multi-select means an edit always concerns exactly one
            ' cell, which the per-cell handlers below rely on.
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = False
            .RowHeadersVisible = True
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            ' The grid as a whole stays writable so that each column decides for itself; only
            ' columns 5 and 8 are set writable there.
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
            ' False lets Tab move from cell to cell inside the grid instead of leaving the grid.
            .StandardTab = False

            ' Assigning the data source comes last because it raises DataSourceChanged, which adds
            ' the columns; all settings above must already be in place by then.
            .DataSource = BsExpenseRates

        End With

        ' Calling the base method raises the Load event.
        MyBase.OnLoad(e)

    End Sub


    ' =================================================================================
    '   UserControl DELEGATES/EVENTS
    ' =================================================================================
    Public Delegate Sub ManualOnlineUpdateEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ' ============================================================================
    '   UserControl Dispose Event (wenn alle DS wirklich aufgeräumt werden sollen)
    ' ============================================================================
    Private Sub UcExpenseRates_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Releases the BindingSource that OnLoad created.
        BsExpenseRates.Dispose()
    End Sub


    ' =================================================================================
    '   Manuelles Aktualisieren der Spesensätze aus dem Internet
    ' =================================================================================
    Private Sub WtbPickUpOnline_Click(sender As Object, e As EventArgs) Handles WtbPickUpOnline.Click
        RaiseEvent ManualOnlineUpdate(Me, New EventArgs())
    End Sub


    ' =================================================================================
    '   DataGridView EVENTS
    ' =================================================================================

    Private Sub DgvExpenseRates_Click(sender As Object, e As EventArgs) Handles DgvExpenseRates.Click
        ' Forwards a click on the grid to this control's own OnClick, so subscribers to the
        ' control's Click event also see clicks inside the grid.
        MyBase.OnClick(e)
    End Sub

    ''' <summary>
    ''' Triggered by the DataSource assignment in OnLoad. Each call appends the nine columns, so the
    ''' indexes 0 to 8 hold only while this has run once.
    ''' </summary>
    Private Sub DgvExpenseRates_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvExpenseRates.DataSourceChanged

        With DgvExpenseRates

            ' Columns are addressed by index 0 to 8 in every handler below, so their order must
            ' not change. DataPropertyName is given before a column is added: Mono binds a column
            ' to its field only when it is added to a bound grid.
            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Id", .HeaderText = My.Resources.Language.List_No, .DataPropertyName = "Ex_Id"})
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).ReadOnly = True
            .Columns(0).Width = 50

            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Country", .HeaderText = My.Resources.Language.List_Country, .DataPropertyName = "Ex_Country"})
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).ReadOnly = True
            .Columns(1).MinimumWidth = 200

            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Currency", .HeaderText = My.Resources.Language.List_Currency, .DataPropertyName = "Ex_Currency"})
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).ReadOnly = True
            .Columns(2).Width = 75

            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Hrs08", .HeaderText = My.Resources.Language.List_From8Hrs, .DataPropertyName = "Ex_Hrs08"})
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).ReadOnly = True
            ' The euro sign is a literal in the custom format, so 14 shows as "14.00 €", using the
            ' culture's decimal separator.
            .Columns(3).DefaultCellStyle.Format = "0.00 €"
            .Columns(3).Width = 90

            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Hrs24", .HeaderText = My.Resources.Language.List_At24Hrs, .DataPropertyName = "Ex_Hrs24"})
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).ReadOnly = True
            .Columns(4).DefaultCellStyle.Format = "0.00 €"
            .Columns(4).Width = 90

            .Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ColCR_Extra", .HeaderText = My.Resources.Language.List_Extra, .DataPropertyName = "Ex_Extra"})
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).ReadOnly = False
            ' Quoting the percent sign makes it literal text; an unquoted % would multiply the
            ' value by 100. A stored 10 shows as "10.0 %".
            .Columns(5).DefaultCellStyle.Format = "0.0 '%'"
            .Columns(5).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1
            .Columns(5).Width = 70

            ' Columns 6 and 7 are added without DataPropertyName, so they are unbound and their
            ' shown values come from CellFormatting. ValueType Single lets the "0.00 €" format
            ' apply to the computed number.
            .Columns.Add("ColCR_Small", My.Resources.Language.List_PSmall)
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).ReadOnly = True
            .Columns(6).DefaultCellStyle.Format = "0.00 €"
            .Columns(6).Width = 90
            .Columns(6).ValueType = GetType(Single)

            .Columns.Add("ColCR_Large", My.Resources.Language.List_PLarge)
            .Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            .Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).ReadOnly = True
            .Columns(7).DefaultCellStyle.Format = "0.00 €"
            .Columns(7).Width = 90
            .Columns(7).ValueType = GetType(Single)

            ' The check box column is bound to Ex_MyHome and is editable. Its value decides the
            ' row colour in CellFormatting.
            Dim VBoxColumn = New DataGridViewCheckBoxColumn With {
                .Name = "ColCR_MyHome",
                .HeaderText = My.Resources.Language.List_MyHome,
                .ValueType = GetType(Boolean),
                .DataPropertyName = "Ex_MyHome",
                .SortMode = DataGridViewColumnSortMode.NotSortable,
                .ReadOnly = False,
                .Width = 40}
            .Columns.Add(VBoxColumn)
            .Columns(8).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1

        End With

    End Sub

    ''' <summary>
    ''' After the extra has been edited, writes the surcharged rates into the unbound cells 6 and 7.
    ''' For example, a small rate of 14 with an extra of 10 gives perc 1.4 and 15.40 €. A large rate
    ''' of 28 with an extra of -20 gives -5.6 and 22.40 €, so a negative extra acts as a discount.
    ''' </summary>
    Private Sub DgvExpenseRates_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvExpenseRates.CellEndEdit

        If e.ColumnIndex = 5 Then
            ' Zu- oder Abschlag Inland berechnen
            Dim rate08 = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(3).Value, Single)
            Dim rate24 = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(4).Value, Single)
            Dim extra = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(5).Value, Single)

            Dim perc = extra * rate08 / 100
            DgvExpenseRates.Rows(e.RowIndex).Cells(6).Value = rate08 + perc
            perc = extra * rate24 / 100
            DgvExpenseRates.Rows(e.RowIndex).Cells(7).Value = rate24 + perc

        End If

    End Sub

    ''' <summary>
    ''' Recomputes columns 6 and 7 each time a cell is formatted, using the current values of
    ''' columns 3, 4 and 5. The display therefore stays consistent after sorting or reloading,
    ''' because unbound values are not stored in the table. The formula is the same as in
    ''' CellEndEdit.
    ''' </summary>
    Private Sub DgvExpenseRates_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvExpenseRates.CellFormatting

        If e.ColumnIndex = 6 Then
            ' Spesen klein mit Extra neu berechnen (nur als Info-Spesensatz)
            Dim rate08 = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(3).Value, Single)
            Dim extra = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(5).Value, Single)
            Dim perc = extra * rate08 / 100
            e.Value = rate08 + perc

        ElseIf e.ColumnIndex = 7 Then
            ' Spesen gross mit Extra neu berechnen (nur als Info-Spesensatz)
            Dim rate24 = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(4).Value, Single)
            Dim extra = CType(DgvExpenseRates.Rows(e.RowIndex).Cells(5).Value, Single)
            Dim Perc = extra * rate24 / 100
            e.Value = rate24 + Perc

        ElseIf e.ColumnIndex = 8 Then
            ' Colours the whole row, not only the check box cell. A flagged home country gets the
            ' highlight foreground colour; any other row goes back to the normal text colour,
            ' which undoes a previous highlight.
            If CType(e.Value, Boolean) Then
                DgvExpenseRates.Rows(e.RowIndex).DefaultCellStyle.ForeColor = SystemColors.Highlight
            Else
                DgvExpenseRates.Rows(e.RowIndex).DefaultCellStyle.ForeColor = SystemColors.ControlText
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs before the typed text is committed to the row. The "%" is removed first because the
    ''' displayed format carries a percent sign the user may leave in, so "12.5 %" is tested as
    ''' "12.5 ". Setting Cancel keeps the cell in edit mode until a number is entered.
    ''' </summary>
    Private Sub DgvExpenseRates_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DgvExpenseRates.CellValidating

        If e.ColumnIndex = 5 Then
            ' Es dürfen bei Extra nur Dezimal-Zahlen eingegeben bzw. weitergereicht werden, sonst CANCEL
            If IsNumeric(e.FormattedValue.ToString.Replace("%", "")) Then
            Else
                e.Cancel = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Covers column 5 values that pass the check above but still cannot be converted for the bound
    ''' field: the user is warned and the failing operation is cancelled. Errors in other columns
    ''' are left to the grid's default handling.
    ''' </summary>
    Private Sub DgvExpenseRates_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvExpenseRates.DataError
        If e.ColumnIndex = 5 Then
            MessageBox.Show(My.Resources.Language.Msg_OnlyNumbers, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Tooltips appear because ShowCellToolTips is set in OnLoad. Column header cells carry their
    ''' column's index and get the same text as that column's cells. Row headers have index -1 and
    ''' fall to Case Else, so they get no tooltip.
    ''' </summary>
    Private Sub DgvExpenseRates_CellToolTipTextNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs) Handles DgvExpenseRates.CellToolTipTextNeeded

        Select Case e.ColumnIndex

            Case 0 : e.ToolTipText = My.Resources.Language.ToolTip_ConsecutiveNumber
            Case 1 : e.ToolTipText = My.Resources.Language.ToolTip_CountryDesignation
            Case 2 : e.ToolTipText = My.Resources.Language.ToolTip_CurrencyISO
            Case 3 : e.ToolTipText = My.Resources.Language.ToolTip_SmallFlatRate
            Case 4 : e.ToolTipText = My.Resources.Language.ToolTip_LargeFlatRate
            Case 5 : e.ToolTipText = My.Resources.Language.ToolTip_CompanyTravelBonus
            Case 6 : e.ToolTipText = My.Resources.Language.ToolTip_SmallFlatRate2
            Case 7 : e.ToolTipText = My.Resources.Language.ToolTip_LargeFlatRate2
            Case 8 : e.ToolTipText = My.Resources.Language.ToolTip_StandardCountry
            Case Else
                ' do nothing

        End Select

    End Sub

End Class
