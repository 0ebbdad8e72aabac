' Dialog form that records or edits one day's travel expense entry in the shared AppDataSet. The
' first page holds the date, start and end times, purpose and country, the second the flat-rate
' catering allowance and deductions, and the third a grid of receipt documents. Callers set
' EditMode and, for editing, EditDate before the form loads, because Load reads MyEditDate either
' to suggest a new date or to find the row to edit. Tab clicks are refused while
' MyTabControlCancel is set; WtbNextTap and the save buttons lift that lock briefly. The Selecting
' handler validates the input and computes the travel time, which SaveNew or SaveEdit turn into
' rate fields of the Expenses row and into the matching Documents rows.
Option Explicit On
Option Strict On

Partial Public Class FrmEditExpenses : Inherits Form

#Region "Deklarationen"
    ''' <summary>
    ''' True blocks every tab change in TcEditExpenses_Selecting; code that switches pages sets it
    ''' False around its own SelectedIndex assignment and restores True right after.
    ''' </summary>
    Private MyTabControlCancel As Boolean       'Sperre schalten
    Private MyEditMode As Boolean               'Soll ein bestehender Datensatz geändert werden?
    ''' <summary>
    ''' Key of the Expenses row being edited, found with FindByEp_Date; in new mode it holds the
    ''' suggested date that Load copies into DtpDate.
    ''' </summary>
    Private MyEditDate As DateTime           'Datum des geänderten Datensatzes
    Private MyText As String                    'Speichert den Text des Dialogfensters
    ''' <summary>
    ''' Do_Id of the one document removed from the grid in edit mode; 0 means no removal is pending,
    ''' and SaveEdit deletes that Documents row.
    ''' </summary>
    Private MyDeletedId As Integer              'Löschen in DgvDocuments
    ''' <summary>
    ''' Declared WithEvents so BsExpensesRates_CurrentChanged can handle it; it is created in Load
    ''' and disposed in FormClosed.
    ''' </summary>
    Private WithEvents BsExpensesRates As BindingSource 'Für die Bindung
#End Region

#Region "Events"
    Public Event AddedExpensesRow(ByVal D As Date) 'Meldet an den Aufrufer zurück, dass ein Datensatz hinzugefügt wurde.
#End Region

#Region "Eigenschaften"
    ''' <summary>
    ''' Must be set before the form loads, because Load branches on MyEditMode and reads MyEditDate.
    ''' </summary>
    Public Property EditMode As Boolean
        Get
            Return MyEditMode
        End Get
        Set(value As Boolean)
            MyEditMode = value
            ' Example: if the latest Ep_Date on or after the first of this month is the 12th, the
            ' suggestion is the 13th; with no entry this month, Compute returns DBNull and the
            ' first of the month is used.
            If value = False Then 'Tag nach dem letzten Eintrag im laufenden Monat vorschlagen
                Dim FirstDayOfMonth As Date = DateSerial(Now.Year, Now.Month, 1)
                ' The filter compares against the short date string of the first day of the month,
                ' so only entries of the current month, or later ones, count for the maximum.
                Dim LastDate As Object = AppDataSet.Expenses.Compute("MAX(Ep_Date)", "Ep_Date>='" & FirstDayOfMonth.ToShortDateString & "'")
                If Not IsDBNull(LastDate) Then
                    MyEditDate = DateAdd(DateInterval.Day, 1, CDate(LastDate))
                Else
                    MyEditDate = FirstDayOfMonth
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting EditDate after EditMode = False replaces the suggested date; in edit mode it must
    ''' match an existing Ep_Date, or Load and SaveEdit find no row.
    ''' </summary>
    Public Property EditDate As DateTime
        Get
            Return MyEditDate
        End Get
        Set(value As DateTime)
            MyEditDate = value
        End Set
    End Property
#End Region

#Region "Methoden"
    ''' <summary>
    ''' Appends a new Expenses row built from the three pages, plus one Documents row for each grid
    ''' row; the rate values are copied into the row, so later changes to ExpenseRates do not alter
    ''' it.
    ''' </summary>
    Private Sub SaveNew()
        ' Handlers run synchronously here, before the new row is added to AppDataSet.Expenses.
        RaiseEvent AddedExpensesRow(DtpDate.Value) 'Meldet den Aufrufer zurück, dass ein Datensatz hinzugefügt wurde.

        ' The combo's SelectedValue is an Ex_Id and is converted to Short for the typed lookup.
        Dim BaseRates As DataRow = AppDataSet.ExpenseRates.FindByEx_Id(CType(CmbCountry.SelectedValue, Short))

        'Neuer Datensatz
        Dim MyRow As DataRow = AppDataSet.Expenses.NewRow
        MyRow.BeginEdit()
        MyRow.Item("Ep_Date") = DtpDate.Value
        MyRow.Item("Ep_Begin") = ClFrom.TextTime
        MyRow.Item("Ep_End") = ClEnd.TextTime
        MyRow.Item("Ep_Purpose") = TxtPurpose.Text.Trim
        MyRow.Item("Ep_RatesId") = CmbCountry.SelectedValue
        ' LabTravelTimeValue holds minutes / 60 formatted as "0.00", so only a full day ("24.00")
        ' selects the 24-hour rate; any other value, including zero, stores the 8-hour rate.
        If CType(LabTravelTimeValue.Text, Single) = 24.0 Then
            MyRow.Item("Ep_FlatDefault") = BaseRates.Item("Ex_Hrs24")
            ' The stored rate is the base plus the Ex_Extra percentage: with Ex_Hrs24 = 28 and
            ' Ex_Extra = 10, 28 + 28 * 10 / 100 = 30.8.
            MyRow.Item("Ep_FlatRate") = CType(BaseRates.Item("Ex_Hrs24"), Single) + CType(BaseRates.Item("Ex_Hrs24"), Single) * CType(BaseRates.Item("Ex_Extra"), Single) / 100.0F
        Else
            MyRow.Item("Ep_FlatDefault") = BaseRates.Item("Ex_Hrs08")
            MyRow.Item("Ep_FlatRate") = CType(BaseRates.Item("Ex_Hrs08"), Single) + CType(BaseRates.Item("Ex_Hrs08"), Single) * CType(BaseRates.Item("Ex_Extra"), Single) / 100.0F
        End If
        If ChbBreakfast.Checked = True Then
            ' The breakfast deduction is the Fr_Id 1 factor times the 24-hour base rate; the
            ' 8-hour rate is never used here. For example, a factor of 0.2 and Ex_Hrs24 = 28 give
            ' 5.6.
            MyRow.Item("Ep_Reduction1") = CType(AppDataSet.FlatRate.FindByFr_Id(1).Item("Fr_Value"), Single) * CType(BaseRates.Item("Ex_Hrs24"), Single)
        Else
            MyRow.Item("Ep_Reduction1") = 0
        End If
        If ChbReduction.Checked = True Then
            ' Same as the breakfast deduction, but with the Fr_Id 3 factor and also based on
            ' Ex_Hrs24.
            MyRow.Item("Ep_Reduction2") = CType(AppDataSet.FlatRate.FindByFr_Id(3).Item("Fr_Value"), Single) * CType(BaseRates.Item("Ex_Hrs24"), Single)
        Else
            MyRow.Item("Ep_Reduction2") = 0
        End If
        MyRow.EndEdit()
        AppDataSet.Expenses.Rows.Add(MyRow)

        My.Application.DoEvents()

        ' Every grid row becomes a new Documents row; the ids come from WtbNew_Click, which starts
        ' at GetNextDocumentId.
        If DgvDocuments.Rows.Count.Equals(0) = False Then
            For Each MyRecord As DataGridViewRow In DgvDocuments.Rows
                Dim RowDocuments As DataRow = AppDataSet.Documents.NewRow()
                RowDocuments("Do_Id") = MyRecord.Cells("ColRE_Id").Value
                ' Do_Date is stored as the short date string, which is the same form Load uses to
                ' select the documents of a day.
                RowDocuments("Do_Date") = DtpDate.Value.ToShortDateString
                ' Truncated to 50 characters, matching the MaxInputLength of the grid's title
                ' column.
                RowDocuments("Do_Description") = Strings.Left(MyRecord.Cells("ColRE_Usage").Value.ToString.Trim, 50)
                ' The combo cell holds display text, so the kind code comes from comparing it with
                ' the resource strings: hotel 0, vehicle 1, anything else 2. Load turns the code
                ' back into text by indexing MyDocumentKinds.
                Select Case MyRecord.Cells("ColRE_Kind").Value.ToString
                    Case My.Resources.Language.App_Hotel
                        RowDocuments("Do_Kind") = 0
                    Case My.Resources.Language.App_Vehicle
                        RowDocuments("Do_Kind") = 1
                    Case Else
                        RowDocuments("Do_Kind") = 2
                End Select
                ' Payment code is 0 only for the App_Visa text; every other choice is stored as 1.
                If MyRecord.Cells("ColRE_Payment").Value.ToString = My.Resources.Language.App_Visa Then
                    RowDocuments("Do_Payment") = 0
                Else
                    RowDocuments("Do_Payment") = 1
                End If
                ' The grid column's value type is Decimal; it is narrowed to Single for the
                ' Documents table.
                RowDocuments("Do_Amount") = CType(MyRecord.Cells("ColRE_Amount").Value, Single)
                AppDataSet.Documents.Rows.Add(RowDocuments)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the Expenses row keyed by MyEditDate and brings Documents in line with the grid: it
    ''' updates rows whose id exists, adds rows whose id is new, and deletes the one removed id, if
    ''' any.
    ''' </summary>
    Private Sub SaveEdit()

        ' Load located this same row; DtpDate is disabled in edit mode, so the Ep_Date written
        ' below is normally the original key.
        Dim DataRow As DataRow = AppDataSet.Expenses.FindByEp_Date(MyEditDate)
        Dim BaseRates As DataRow = AppDataSet.ExpenseRates.FindByEx_Id(CType(CmbCountry.SelectedValue, Short))

        'Bearbeite die Expenses 
        DataRow.BeginEdit()
        DataRow.Item("Ep_Date") = DtpDate.Value
        DataRow.Item("Ep_Begin") = ClFrom.TextTime
        DataRow.Item("Ep_End") = ClEnd.TextTime
        DataRow.Item("Ep_Purpose") = TxtPurpose.Text.Trim
        DataRow.Item("Ep_RatesId") = CmbCountry.SelectedValue
        ' The rate and deduction fields are recomputed exactly as in SaveNew from the current
        ' country and travel time, so changing either one changes the stored amounts.
        If CType(LabTravelTimeValue.Text, Single) = 24.0 Then
            DataRow.Item("Ep_FlatDefault") = BaseRates.Item("Ex_Hrs24")
            DataRow.Item("Ep_FlatRate") = CType(BaseRates.Item("Ex_Hrs24"), Single) + CType(BaseRates.Item("Ex_Hrs24"), Single) * CType(BaseRates.Item("Ex_Extra"), Single) / 100.0F
        Else
            DataRow.Item("Ep_FlatDefault") = BaseRates.Item("Ex_Hrs08")
            DataRow.Item("Ep_FlatRate") = CType(BaseRates.Item("Ex_Hrs08"), Single) + CType(BaseRates.Item("Ex_Hrs08"), Single) * CType(BaseRates.Item("Ex_Extra"), Single) / 100.0F
        End If
        If ChbBreakfast.Checked = True Then
            DataRow.Item("Ep_Reduction1") = CType(AppDataSet.FlatRate.FindByFr_Id(1).Item("Fr_Value"), Single) * CType(BaseRates.Item("Ex_Hrs24"), Single)
        Else
            DataRow.Item("Ep_Reduction1") = 0
        End If
        If ChbReduction.Checked = True Then
            DataRow.Item("Ep_Reduction2") = CType(AppDataSet.FlatRate.FindByFr_Id(3).Item("Fr_Value"), Single) * CType(BaseRates.Item("Ex_Hrs24"), Single)
        Else
            DataRow.Item("Ep_Reduction2") = 0
        End If
        DataRow.EndEdit()

        ' DataRow is reused as the loop variable; FindByDo_Id returns Nothing for ids added with
        ' WtbNew during this edit, and those take the create branch.
        For Each MyRecord As DataGridViewRow In DgvDocuments.Rows
            DataRow = AppDataSet.Documents.FindByDo_Id(CType(MyRecord.Cells("ColRE_Id").Value, Short))
            If DataRow Is Nothing Then 'Neuen erstellen
                Dim RowDocuments As DataRow = AppDataSet.Documents.NewRow()
                RowDocuments("Do_Id") = MyRecord.Cells("ColRE_Id").Value
                RowDocuments("Do_Date") = DtpDate.Value.ToShortDateString
                RowDocuments("Do_Description") = Strings.Left(MyRecord.Cells("ColRE_Usage").Value.ToString.Trim, 50)
                Select Case MyRecord.Cells("ColRE_Kind").Value.ToString
                    Case My.Resources.Language.App_Hotel
                        RowDocuments("Do_Kind") = 0
                    Case My.Resources.Language.App_Vehicle
                        RowDocuments("Do_Kind") = 1
                    Case Else
                        RowDocuments("Do_Kind") = 2
                End Select
                If MyRecord.Cells("ColRE_Payment").Value.ToString = My.Resources.Language.App_Visa Then
                    RowDocuments("Do_Payment") = 0
                Else
                    RowDocuments("Do_Payment") = 1
                End If
                RowDocuments("Do_Amount") = CType(MyRecord.Cells("ColRE_Amount").Value, Single)
                AppDataSet.Documents.Rows.Add(RowDocuments)
            Else                            'Bestehenden Bearbeiten
                ' Do_Id is written back with the value it was found by, so the key stays
                ' unchanged.
                DataRow.Item("Do_Id") = MyRecord.Cells("ColRE_Id").Value
                DataRow.Item("Do_Date") = DtpDate.Value.ToShortDateString
                DataRow.Item("Do_Description") = Strings.Left(MyRecord.Cells("ColRE_Usage").Value.ToString.Trim, 50)
                Select Case MyRecord.Cells("ColRE_Kind").Value.ToString
                    Case My.Resources.Language.App_Hotel
                        DataRow.Item("Do_Kind") = 0
                    Case My.Resources.Language.App_Vehicle
                        DataRow.Item("Do_Kind") = 1
                    Case Else
                        DataRow.Item("Do_Kind") = 2
                End Select
                If MyRecord.Cells("ColRE_Payment").Value.ToString = My.Resources.Language.App_Visa Then
                    DataRow.Item("Do_Payment") = 0
                Else
                    DataRow.Item("Do_Payment") = 1
                End If
                DataRow.Item("Do_Amount") = CType(MyRecord.Cells("ColRE_Amount").Value, Single)
            End If
        Next

        ' Runs after the loop, so a removed id that is not in the grid any more is deleted here
        ' and not touched above; at most one id is recorded, because WtbDelete stays disabled
        ' after the first removal.
        If MyDeletedId > 0 Then
            DataRow = AppDataSet.Documents.FindByDo_Id(CType(MyDeletedId, Short))
            If DataRow IsNot Nothing Then DataRow.Delete()
        End If

    End Sub

#End Region

#Region "Formular laden und wieder entladen"

    ''' <summary>
    ''' Fills all captions from the language resources, sets up the country binding and the document
    ''' grid, and loads either the defaults for a new day or the stored values of the edited day.
    ''' </summary>
    Private Sub FrmEditExpenses_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Blocks user tab clicks from the start; pages change only while the flag is briefly
        ' cleared.
        MyTabControlCancel = True
        ' Window caption base; the new or edit mode tag is appended below and assigned to Text
        ' once both branches are done.
        MyText = My.Application.Info.Title

        'Startwerte laden und Oberfläche anzeigen
        LabInfo.MaximumSize = New Size(Width - 40, 0)
        LabInfo.Text = My.Resources.Language.Info_Low8Hrs
        LabExtraInfo.BackColor = My.Settings.TableSpezialBackColor1
        LabDate.Text = My.Resources.Language.App_Date & ":"
        LabFrom.Text = My.Resources.Language.App_From & ":"
        LabEnd.Text = My.Resources.Language.App_To & ":"
        LabPurpose.Text = My.Resources.Language.App_Purpose & ":"
        LabCountry.Text = My.Resources.Language.App_Country & ":"
        LabSmallFlatRate.Text = My.Resources.Language.App_SmallFlatRate & ":"
        LabBigFlatRate.Text = My.Resources.Language.App_BigFlatRate & ":"
        LabTravelTime.Text = My.Resources.Language.App_TravelTime & ":"
        ChbBreakfast.Text = My.Resources.Language.App_BreakfastDededuction
        ChbReduction.Text = My.Resources.Language.App_Reduction
        WtbCancel.Text = My.Resources.Language.But_Cancel
        WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow
        WtbSaveClose.Text = My.Resources.Language.But_SaveClose
        WtbSaveClose.ToolTipText = My.Resources.Language.ToolTip_SaveAndClose
        WtbSaveNew.Text = My.Resources.Language.But_SaveNew
        WtbSaveNew.ToolTipText = My.Resources.Language.ToolTip_SaveAndNew
        WtbNextTap.Text = My.Resources.Language.But_Next
        WtbNextTap.ToolTipText = My.Resources.Language.ToolTip_NextPage
        WtbNew.Text = My.Resources.Language.But_New
        WtbNew.ToolTipText = My.Resources.Language.ToolTip_NewDocument
        WtbDelete.Text = My.Resources.Language.But_Delete
        WtbDelete.ToolTipText = My.Resources.Language.ToolTip_DeleteDocument
        LlCalculator.Text = My.Resources.Language.But_Calculator
        LlExchangeRates.Text = My.Resources.Language.But_ExchangeRateCalculator

        'Seitenüberschriften generieren
        TabPage1.Text = My.Resources.Language.App_Travel
        TabPage2.Text = My.Resources.Language.App_Catering
        TabPage3.Text = My.Resources.Language.App_Expenditure

        BsExpensesRates = New BindingSource() With {
            .DataSource = AppDataSet.ExpenseRates,
            .Sort = "Ex_Country"
        }

        '1. Seite "Reisetagebuch"
        DtpDate.Value = #3/19/1960#
        ' Dates up to one year ahead of today can be picked.
        DtpDate.MaxDate = DateAdd(DateInterval.Year, 1, Now)
        ' In edit mode the picker stays on this date, because it is disabled below.
        DtpDate.Value = MyEditDate
        ' Purpose suggestions come from the collection GetNoteStringCollection returns and are
        ' offered while typing.
        TxtPurpose.AutoCompleteCustomSource = GetNoteStringCollection()
        TxtPurpose.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtPurpose.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        '2. Seite "Verpflegung"
        CmbCountry.DropDownHeight = 200
        ' BsExpensesRates_CurrentChanged fills the rate labels and, through LabBigFlatRateValue1,
        ' the deduction amounts; it is called once below, as Mono raises no CurrentChanged here.
        CmbCountry.DataSource = BsExpensesRates
        ' SelectedValue is the Ex_Id, which is stored as Ep_RatesId and used in the FindByEx_Id
        ' lookups.
        CmbCountry.DisplayMember = "Ex_Country"
        CmbCountry.ValueMember = "Ex_Id"
        ' The deduction amounts stay hidden until the matching checkbox is ticked; the
        ' CheckedChanged handlers toggle them.
        LabBreakfastValue.Visible = False
        LabReductionValue.Visible = False

        ' New entry: the start time is taken from the user's settings, the end is set to "24", and
        ' the home country is chosen.
        If MyEditMode = False Then 'Neuer Datensatz
            MyText &= " <" & My.Resources.Language.App_RecordNewHours & ">"
            ' The weekday is taken from the suggested date.
            If MyEditDate.DayOfWeek = DayOfWeek.Friday Then
                ' Fridays use the separate start time User_WorkStartF from the first User row.
                ClFrom.TextTime = AppDataSet.User.Rows(0).Item("User_WorkStartF").ToString
            Else
                ClFrom.TextTime = AppDataSet.User.Rows(0).Item("User_WorkStart").ToString
            End If
            ClEnd.TextTime = "24"
            ' Ex_MyHome is compared as text with 'TRUE'; the first match is chosen, and if there
            ' is none the last ExpenseRates row is used.
            Dim HomeRows As DataRow() = AppDataSet.ExpenseRates.Select("Ex_MyHome='TRUE'") 'Wenn Inland dann den heimischen Wert wählen
            If HomeRows.Count > 0 Then
                CmbCountry.SelectedValue = HomeRows(0).Item("Ex_Id")
            Else
                CmbCountry.SelectedValue = AppDataSet.ExpenseRates.Last.Item("Ex_Id")
            End If
        Else
            ' Edit mode hides save-and-new and locks the date, since the date is the key of the
            ' row being changed.
            MyText &= " <" & My.Resources.Language.App_RecordEditHours & ">"
            WtbSaveNew.Visible = False
            DtpDate.Enabled = False
            ' The stored begin, end, purpose and country are copied back into the controls.
            Dim DataRow As DataRow = AppDataSet.Expenses.FindByEp_Date(MyEditDate) 'Daten in die Felder übertragen
            ClFrom.TextTime = DataRow.Item("Ep_Begin").ToString
            ClEnd.TextTime = DataRow.Item("Ep_End").ToString
            TxtPurpose.Text = DataRow.Item("Ep_Purpose").ToString
            CmbCountry.SelectedValue = CType(DataRow.Item("Ep_RatesId"), Short)
            ' A stored deduction other than zero means the box was ticked; ticking it also shows
            ' the amount label through its CheckedChanged handler.
            If CType(DataRow.Item("Ep_Reduction1"), Single).Equals(0.0F) = False Then
                ChbBreakfast.Checked = True
            End If
            If CType(DataRow.Item("Ep_Reduction2"), Single).Equals(0.0F) = False Then
                ChbReduction.Checked = True
            End If
        End If
        ' Called after SelectedValue is set, so the rate labels and, through LabBigFlatRateValue1,
        ' the deduction amounts show the chosen country.
        BsExpensesRates_CurrentChanged(BsExpensesRates, EventArgs.Empty)

        'Formularname festlegen
        Text = MyText

        'Tabelle konfigurieren
        With DgvDocuments
            ' Rows are added and removed only through WtbNew and WtbDelete, never by the user
            ' directly.
            .AllowDrop = False
            .AllowUserToAddRows = False                                                  'Benutzer darf keine Zeilen einfügen
            .AllowUserToDeleteRows = False                                               'Benutzer darf keine Zeilen löschen
            .AllowUserToOrderColumns = False                                         'Benutzer darf Spalten nicht neu anordnen
            .AllowUserToResizeColumns = False                                      'Benutzer darf die Breite nicht ändern
            .AllowUserToResizeRows = False                                          'Benutzer darf die Höhe nicht ändern
            .AutoGenerateColumns = False                                             'Columns nicht automatisch bei Setzen der DataSource generieren
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells 'Nach Inhalt optimieren
            .EnableHeadersVisualStyles = False                                       'Kopfdaten in allen Details gleich gestalten
            .BackgroundColor = SystemColors.AppWorkspace                                    'Hintergrund einfärben
            .DefaultCellStyle.BackColor = SystemColors.Window                                    'Standardhintergrund der Zellen
            .DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)   'Standardschriftart der Zellen
            .BorderStyle = BorderStyle.None                                         'Keine Rahmenlinie
            .SelectionMode = DataGridViewSelectionMode.CellSelect                   'Eine Zelle wird ausgewählt
            .EditMode = DataGridViewEditMode.EditOnEnter                            'Ohne Enter in den Bearbeitungsmodus
            .MultiSelect = False                                                    'Mehrfachauswahl ist deaktiviert
            .RowHeadersVisible = False                                              'Keine Kopfdaten für die Zeilen anzeigen
            .ReadOnly = False                                                       'Bearbeitung zugelassen
            .RowsDefaultCellStyle.SelectionBackColor = My.Settings.TableSelectionBackColor  'Hintergrundfarbe der Auswahl
            .RowsDefaultCellStyle.SelectionForeColor = My.Settings.TableSelectionForeColor  'Textfarbe der Auswahl
            .RowHeadersWidth = 30                                                   'Breite links
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  'Kopfhöhe auf feste Größe einstellen
            .ColumnHeadersHeight = 24                                               'Kopfhöhe
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control                     'Hintergrund der Überschriften einfärben
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Highlight          'Hintergrundfarbe einer markierten Überschrift
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.ControlText                 'Textfarbe der Überschrift
            .ColumnHeadersDefaultCellStyle.SelectionForeColor = SystemColors.HighlightText      'Texfarbe einer markierten Überschrift
            .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)   'Schriftart der Überschrift
            .RowTemplate.Height = 24 'Set the default height of rows.
            .ShowCellToolTips = True
            .ColumnHeadersVisible = True                                            'Kopfdaten anzeigen
            .CellBorderStyle = DataGridViewCellBorderStyle.Single                   'Rahmenlinie
            .StandardTab = False                                                    'Soll der Tabulator das Steuerelement verlassen.

            ' Columns are later addressed by both name and index (1 for the title, 4 for the
            ' amount), so their order must stay as added here.
            .Columns.Add("ColRE_Id", My.Resources.Language.List_No)                                     'Überschrift
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet        'Automatische Breite gesperrt
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable           'Sortierung deaktiviert
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  'Zentriert
            .Columns(0).MinimumWidth = 40                                           'Mindestbreite
            ' The id column is read-only; ids are assigned in WtbNew_Click or loaded from
            ' Documents.
            .Columns(0).ReadOnly = True                                             'Schreibschutz in der Spalte

            .Columns.Add("ColRE_Usage", My.Resources.Language.List_Title)                               'Überschrift
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill          'Füllt die restliche Breite
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable           'Sortierung deaktiviert
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft    'Linksbündig
            DirectCast(.Columns(1), DataGridViewTextBoxColumn).MaxInputLength = 50 'Maximale Eingabelänge

            Dim ComboDocumentKind As New DataGridViewComboBoxColumn                 'Spalte als Kombobox definieren
            ComboDocumentKind.Name = "ColRE_Kind"                                   'Name der Spalte
            ComboDocumentKind.HeaderText = My.Resources.Language.List_Use                'Überschrift
            ComboDocumentKind.Resizable = DataGridViewTriState.[False]              'Änderung der Größe gesperrt
            ComboDocumentKind.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet  'Automatische Breite gesperrt
            ComboDocumentKind.MinimumWidth = 70                                     'Mindestbreite
            With ComboDocumentKind
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft  'Linksbündig
                .Items.AddRange(MyDocumentKinds)                                    'Inhalt festlegen
            End With
            .Columns.Add(ComboDocumentKind)

            Dim ComboDocumentPayments As New DataGridViewComboBoxColumn             'Spalte als Kombobox definieren
            ComboDocumentPayments.Name = "ColRE_Payment"                            'Name der Spalte
            ComboDocumentPayments.HeaderText = My.Resources.Language.List_PaidBy   'Überschrift
            ComboDocumentPayments.Resizable = DataGridViewTriState.[False]          'Änderung der Größe gesperrt
            ComboDocumentPayments.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet  'Automatische Breite gesperrt
            With ComboDocumentPayments
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft  'Linksbündig
                .Items.AddRange(MyDocumentPayments)                               'Inhalt festlegen
            End With
            .Columns.Add(ComboDocumentPayments)

            .Columns.Add("ColRE_Amount", My.Resources.Language.List_Amount)                            'Überschrift
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet        'Automatische Breite gesperrt
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable           'Sortierung deaktiviert
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  'Rechtsbündig
            .Columns(4).MinimumWidth = 80                                           'Mindestbreite
            ' Decimal values are shown as "0.00 €"; the € sign is removed while editing by
            ' DocumentsEditingControl_TextChanged.
            .Columns(4).ValueType = GetType(Decimal)                               'Wert soll Decimal sein
            .Columns(4).DefaultCellStyle.Format = "0.00 €"    '2 Stellen nach dem Komma

            ' Only documents whose Do_Date string equals the edited day's short date are loaded,
            ' sorted by Do_Id.
            If MyEditMode = True Then  'Lade gegebenenfalls die Aufzeichnungen der Belege
                Dim MyRows As DataRow() = AppDataSet.Documents.Select("Do_Date='" & MyEditDate.ToShortDateString & "'", "Do_Id")
                For Each MyRow As DataRow In MyRows
                    ' Do_Kind and Do_Payment are used as indexes into MyDocumentKinds and
                    ' MyDocumentPayments, so the stored codes must lie within those arrays.
                    DgvDocuments.Rows.Add(CType(MyRow.Item("Do_Id"), Integer), MyRow.Item("Do_Description").ToString(), MyDocumentKinds(CType(MyRow.Item("Do_Kind"), Integer)), MyDocumentPayments(CType(MyRow.Item("Do_Payment"), Integer)), CType(MyRow.Item("Do_Amount"), Single))
                Next
            End If

        End With

        ' The save buttons stay disabled until WtbNextTap_Click reaches the third page.
        WtbSaveClose.Enabled = False
        WtbSaveNew.Enabled = False

    End Sub

    ''' <summary>
    ''' The binding source created in Load is released, and an open exchange-rate window is closed
    ''' along with this dialog.
    ''' </summary>
    Private Sub FrmEditExpenses_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        BsExpensesRates.Dispose()
        If MyExchangeRates IsNot Nothing Then MyExchangeRates.Close()
    End Sub

#End Region

#Region "TabPage-Desing"

    ''' <summary>
    ''' Draws two horizontal separator lines at fixed heights, inset 22 pixels on the left and 25
    ''' pixels from the right edge of TabPage1.
    ''' </summary>
    Private Sub TabPage1_Paint(sender As Object, e As PaintEventArgs) Handles TabPage1.Paint

        Dim PageGrafic As Graphics = e.Graphics

        'Abstandslinien
        Using LinePen As New Pen(SystemColors.AppWorkspace, 2)
            PageGrafic.DrawLine(LinePen, 22, 80, TabPage1.Width - 25, 80)
            PageGrafic.DrawLine(LinePen, 22, 120, TabPage1.Width - 25, 120)
        End Using

    End Sub

    ''' <summary>
    ''' Same separators at other heights on the second page; the right end is again taken from
    ''' TabPage1's width.
    ''' </summary>
    Private Sub TabPage2_Paint(sender As Object, e As PaintEventArgs) Handles TabPage2.Paint

        Dim PageGrafic As Graphics = e.Graphics

        'Abstandslinien
        Using LinePen As New Pen(SystemColors.AppWorkspace, 2)
            PageGrafic.DrawLine(LinePen, 22, 53, TabPage1.Width - 25, 53)
            PageGrafic.DrawLine(LinePen, 22, 180, TabPage1.Width - 25, 180)
        End Using

    End Sub

    ''' <summary>
    ''' Shows the base rate, the Ex_Extra surcharge and their sum for the selected country. For
    ''' example, Ex_Hrs08 = 14 and Ex_Extra = 10 give "14.00 €", "+1.40 €" and "15.40 €".
    ''' </summary>
    Private Sub BsExpensesRates_CurrentChanged(sender As Object, e As EventArgs) Handles BsExpensesRates.CurrentChanged

        ' With an empty rate table there is no Current row, so the labels keep their old text.
        If BsExpensesRates.Count > 0 Then
            Dim SmallFlatRate As Single = CType(CType(BsExpensesRates.Current, DataRowView).Item("Ex_Hrs08"), Single)   'Einzelwerte wandeln
            Dim BigFlatRate As Single = CType(CType(BsExpensesRates.Current, DataRowView).Item("Ex_Hrs24"), Single)     'Einzelwerte wandeln
            Dim ExtraPercent As Single = CType(CType(BsExpensesRates.Current, DataRowView).Item("Ex_Extra"), Single)    'Einzelwerte wandeln
            LabSmallFlatRateValue1.Text = Format(SmallFlatRate, "0.00 €")
            LabSmallFlatRateValue2.Text = Format(SmallFlatRate * ExtraPercent / 100.0F, "+0.00 €")
            LabSmallFlatRateValue3.Text = Format(SmallFlatRate * ExtraPercent / 100.0F + SmallFlatRate, "0.00 €")
            ' Setting this text fires LabBigFlatRateValue1_TextChanged, which recomputes the
            ' deduction amounts.
            LabBigFlatRateValue1.Text = Format(BigFlatRate, "0.00 €")
            LabBigFlatRateValue2.Text = Format(BigFlatRate * ExtraPercent / 100.0F, "+0.00 €")
            LabBigFlatRateValue3.Text = Format(BigFlatRate * ExtraPercent / 100.0F + BigFlatRate, "0.00 €")
        End If

    End Sub

#End Region

#Region "Geänderte Seite"

    ''' <summary>
    ''' Handles both user clicks and code-driven page changes: the lock flag cancels user clicks,
    ''' and the checks below can still cancel a code-driven change. It also computes the travel time
    ''' and marks the matching flat rate when page 2 is entered.
    ''' </summary>
    Private Sub TcEditExpenses_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TcEditExpenses.Selecting

        ' Later checks only ever set Cancel to True, so a cleared lock lets the change through
        ' only when every check passes.
        e.Cancel = MyTabControlCancel 'Seitenwechsel sperren

        If MyEditMode = False Then  'Sind wir dabei einen neuen Datensatz zu erfassen?
            ' A new entry may not reuse a date that already has an Expenses row, because Ep_Date
            ' is the row key.
            If AppDataSet.Expenses.FindByEp_Date(DtpDate.Value) IsNot Nothing Then
                EpEditExpenses.SetIconAlignment(DtpDate, ErrorIconAlignment.MiddleRight)
                EpEditExpenses.SetIconPadding(DtpDate, 5)
                EpEditExpenses.SetError(DtpDate, My.Resources.Language.Err_DateExists)
                e.Cancel = True
                Exit Sub
            Else
                EpEditExpenses.SetError(DtpDate, "")
            End If
        End If

        'Ist das Feld befüllt
        If TxtPurpose.TextLength.Equals(0) Then
            TabPage1.Controls("TxtPurpose").Focus()
            EpEditExpenses.SetIconAlignment(TxtPurpose, ErrorIconAlignment.MiddleRight)
            EpEditExpenses.SetIconPadding(TxtPurpose, 5)
            EpEditExpenses.SetError(TxtPurpose, My.Resources.Language.Err_NotEmpty)
            e.Cancel = True
            Exit Sub
        Else
            EpEditExpenses.SetError(TxtPurpose, "")
        End If

        If e.TabPageIndex = 1 Then 'Seite 2

            'Reisezeit berechnen
            Dim DtmStartTime As Date = CDate(ClFrom.Text)
            Dim DtmEndTime As Date
            If ClEnd.Text = "24:00" Then
                DtmEndTime = DateAdd(DateInterval.Day, 1, CDate("00:00"))
            Else
                DtmEndTime = CDate(ClEnd.Text)
            End If
            ' Start after end cancels the change silently, without an error icon.
            If DtmStartTime > DtmEndTime Then
                e.Cancel = True
                Exit Sub
            End If

            Dim MyDifference As Long = DateDiff(DateInterval.Minute, DtmStartTime, DtmEndTime)
            ' Example: 08:00 to 24:00 is 960 minutes, shown as "16.00"; the save buttons check
            ' this text for quarter hours.
            LabTravelTimeValue.Text = Format(MyDifference / 60.0, "0.00")

            'Die zutreffende Pauschale markieren
            If MyDifference = 1440 Then  '24 Stunden
                LabSmallFlatRateValue1.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue1.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue1.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabBigFlatRateValue1.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                LabSmallFlatRateValue2.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue2.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue2.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabBigFlatRateValue2.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                LabSmallFlatRateValue3.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue3.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue3.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabBigFlatRateValue3.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                ChbBreakfast.Enabled = True
                ChbReduction.Enabled = True

            ElseIf MyDifference > 0 Then    'Wenn nur eine Pauschale zur Verfügung steht, dann nur diese markieren
                LabSmallFlatRateValue1.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabSmallFlatRateValue1.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                LabBigFlatRateValue1.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue1.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabSmallFlatRateValue2.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabSmallFlatRateValue2.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                LabBigFlatRateValue2.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue2.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabSmallFlatRateValue3.BackColor = SystemColors.Highlight      'Markierung aufstellen
                LabSmallFlatRateValue3.ForeColor = SystemColors.HighlightText  'Markierung aufstellen
                LabBigFlatRateValue3.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue3.ForeColor = SystemColors.ControlText     'Markierung abstellen
                ChbBreakfast.Enabled = True
                ' Under a full day the small rate is marked; the second deduction is offered only
                ' above 480 minutes (8 hours) and is otherwise unticked and locked.
                If MyDifference > 480 Then
                    ChbReduction.Enabled = True
                Else
                    ChbReduction.Checked = False
                    ChbReduction.Enabled = False
                End If
            Else
                LabSmallFlatRateValue1.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue1.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue1.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue1.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabSmallFlatRateValue2.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue2.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue2.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue2.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabSmallFlatRateValue3.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabSmallFlatRateValue3.ForeColor = SystemColors.ControlText     'Markierung abstellen
                LabBigFlatRateValue3.BackColor = SystemColors.InactiveCaption 'Markierung abstellen
                LabBigFlatRateValue3.ForeColor = SystemColors.ControlText     'Markierung abstellen
                ChbBreakfast.Checked = False
                ChbBreakfast.Enabled = False
                ChbReduction.Checked = False
                ChbReduction.Enabled = False
            End If

            'Land des letzten Eintrags mit gleichem Zweck vorschlagen
            If MyEditMode = False Then
                If TxtPurpose.TextLength > 0 Then
                    ' Quotes in the purpose are doubled for the filter expression; the newest row
                    ' with the same purpose sets the country. This happens on every entry into
                    ' page 2, replacing a country chosen earlier.
                    Dim MyRows As DataRow() = AppDataSet.Expenses.Select("Ep_Purpose='" & Trim(TxtPurpose.Text).Replace("'", "''") & "'", "Ep_Date DESC")
                    If MyRows.Count > 0 Then
                        CmbCountry.SelectedValue = MyRows(0).Item("Ep_RatesId")
                    End If
                End If
            End If

        ElseIf e.TabPageIndex = 2 Then 'Seite 3
            'Ohne Belege ist Löschen nicht möglich
            If DgvDocuments.Rows.Count.Equals(0) Then
                ' Delete is only turned off here; WtbNew_Click turns it on again.
                WtbDelete.Enabled = False
            End If
        End If

        ' Any page change disables saving; WtbNextTap_Click enables it again after the switch
        ' lands on page 3.
        WtbSaveClose.Enabled = False
        WtbSaveNew.Enabled = False

    End Sub

#End Region

#Region "Steuerelemente"

    Private Sub DtpDate_ValueChanged(sender As Object, e As EventArgs) Handles DtpDate.ValueChanged
        LabExtraInfo.Text = DtpDate.Value.ToLongDateString
    End Sub

    Private Sub ChbBreakfast_CheckedChanged(sender As Object, e As EventArgs) Handles ChbBreakfast.CheckedChanged
        LabBreakfastValue.Visible = ChbBreakfast.Checked
    End Sub

    Private Sub ChbReduction_CheckedChanged(sender As Object, e As EventArgs) Handles ChbReduction.CheckedChanged
        LabReductionValue.Visible = ChbReduction.Checked
    End Sub

    ''' <summary>
    ''' Derives the deduction amounts from the big flat rate label by removing its last two
    ''' characters (" €" of the "0.00 €" format); for example "28.00 €" becomes "28.00".
    ''' </summary>
    Private Sub LabBigFlatRateValue1_TextChanged(sender As Object, e As EventArgs) Handles LabBigFlatRateValue1.TextChanged

        Dim BigFlatRateValue As String = LabBigFlatRateValue1.Text.Substring(0, LabBigFlatRateValue1.Text.Length - 2)
        If IsNothing(BsExpensesRates) Then Exit Sub
        ' Non-numeric label text, such as a designer default, leaves the deduction labels
        ' unchanged.
        If IsNumeric(BigFlatRateValue) = False Then Exit Sub
        Dim DtrBreakfast As DataRow = AppDataSet.FlatRate.FindByFr_Id(1)
        Dim DtrReduction As DataRow = AppDataSet.FlatRate.FindByFr_Id(3)
        ' Same factors as SaveNew: Fr_Id 1 for breakfast and Fr_Id 3 for the reduction, each
        ' multiplied by the 24-hour base rate.
        LabBreakfastValue.Text = Format(CType(BigFlatRateValue, Single) * CType(DtrBreakfast.Item("Fr_Value"), Single), "0.00 €")
        LabReductionValue.Text = Format(CType(BigFlatRateValue, Single) * CType(DtrReduction.Item("Fr_Value"), Single), "0.00 €")
    End Sub

    Private Sub MyExchangeRates_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyExchangeRates.FormClosed
        ' Clearing the reference lets LlExchangeRates_LinkClicked open a new window next time.
        MyExchangeRates = Nothing
    End Sub

    ''' <summary>
    ''' A cell edit is kept in the cell until it passes: the title (column 1) must not be empty, and
    ''' the amount (column 4) must be numeric once any € sign is removed.
    ''' </summary>
    Private Sub DgvDocuments_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DgvDocuments.CellValidating

        If e.ColumnIndex.Equals(1) = True Then   'Titel der Ausgabe
            If String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                e.Cancel = True
            End If
        ElseIf e.ColumnIndex.Equals(4) Then 'Ausgabe in Euro
            If IsNumeric(e.FormattedValue.ToString.Replace("€", "")) = False Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The grid parses the amount as Decimal, which refuses the € sign of its format "0.00 €" and of
    ''' an amount copied in the exchange-rate window, so the amount's editing box drops the sign.
    ''' </summary>
    Private Sub DgvDocuments_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DgvDocuments.EditingControlShowing
        ' The grid can reuse the same editing control, so the handler is removed first to keep it
        ' attached only once.
        RemoveHandler e.Control.TextChanged, AddressOf DocumentsEditingControl_TextChanged
        AddHandler e.Control.TextChanged, AddressOf DocumentsEditingControl_TextChanged
        ' Applied once at once, so text already in the control when editing starts is cleaned too.
        DocumentsEditingControl_TextChanged(e.Control, EventArgs.Empty)
    End Sub

    Private Sub DocumentsEditingControl_TextChanged(sender As Object, e As EventArgs)
        ' Setting Text raises TextChanged again, but the second pass finds no € sign and stops;
        ' other columns keep their text.
        If CType(sender, Control).Text.Contains("€") AndAlso DgvDocuments.CurrentCell.ColumnIndex.Equals(4) Then
            CType(sender, Control).Text = CType(sender, Control).Text.Replace("€", "").Trim
        End If
    End Sub

    Private Sub DgvDocuments_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvDocuments.DataError
        ' Conversion errors from the grid, such as an amount that is not a Decimal, are shown as a
        ' plain error message.
        MessageBox.Show(e.Exception.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Moves to the next page in the order 0, 1, 2, 0 while lifting the lock, so the Selecting
    ''' checks decide whether the move happens.
    ''' </summary>
    Private Sub WtbNextTap_Click(sender As Object, e As EventArgs) Handles WtbNextTap.Click

        MyTabControlCancel = False
        Dim MyNextTapIndex As Integer = TcEditExpenses.SelectedIndex
        MyNextTapIndex += 1
        If MyNextTapIndex > 2 Then MyNextTapIndex = 0
        TcEditExpenses.SelectedIndex = MyNextTapIndex
        MyTabControlCancel = True

        ' Reads the index after the attempt, so a refused switch leaves the buttons as they are
        ' for the page still shown.
        If TcEditExpenses.SelectedIndex = 2 Then
            WtbSaveNew.Enabled = True
            WtbSaveClose.Enabled = True
        Else
            WtbSaveNew.Enabled = False
            WtbSaveClose.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Adds a document row with the next free id, an empty title, the first kind and payment, and
    ''' amount 0, then opens the title cell for editing.
    ''' </summary>
    Private Sub WtbNew_Click(sender As Object, e As EventArgs) Handles WtbNew.Click
        ' Static keeps the counter for this form across clicks: it is seeded from
        ' GetNextDocumentId on the first click and then increases by one, so ids stay unique even
        ' after SaveNew clears the grid.
        Static MyId As Integer = 0
        If MyId.Equals(0) Then MyId = GetNextDocumentId() 'Lade die nächste ID für die Spese
        DgvDocuments.Rows.Add(MyId, "", MyDocumentKinds(0), MyDocumentPayments(0), 0D)
        DgvDocuments.Rows(DgvDocuments.Rows.Count - 1).Selected = True
        DgvDocuments.CurrentCell = DgvDocuments.Rows(DgvDocuments.Rows.Count - 1).Cells(1) 'Zeige den ersten leeren Verwendungzweck zum ändern an 
        DgvDocuments.BeginEdit(True)                                             'Bearbeitungsmodus aktivieren
        ' Once a deletion is recorded, adding rows does not re-enable Delete, so at most one
        ' stored document can be removed per edit.
        If MyDeletedId.Equals(0) Then WtbDelete.Enabled = True
        MyId += 1
    End Sub

    Private Sub WtbDelete_Click(sender As Object, e As EventArgs) Handles WtbDelete.Click

        ' In edit mode the removed id is kept for SaveEdit to delete from Documents; in new mode
        ' the row only leaves the grid.
        If MyEditMode = True Then  'Wenn wir uns im Editmodus befinen, dann übermittel die Datenid zum löschen in der Datenbank, sonst lösche nur das Formular
            MyDeletedId = CType(DgvDocuments.CurrentRow.Cells("ColRE_Id").Value, Integer)
        End If
        DgvDocuments.Rows.Remove(DgvDocuments.CurrentRow)
        ' After a recorded deletion the button stays off; in new mode it is turned off only when
        ' the grid is empty.
        If DgvDocuments.Rows.Count.Equals(0) OrElse MyDeletedId > 0 Then
            WtbDelete.Enabled = False
        End If

    End Sub

    Private Sub LlCalculator_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LlCalculator.LinkClicked
        ' Starts the system calculator as a separate process, with the normal window having focus.
        Shell("CALC.EXE", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Opens one exchange-rate window at a time; a later click only focuses the open window.
    ''' </summary>
    Private Sub LlExchangeRates_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LlExchangeRates.LinkClicked

        If AppIsOnline Then

            If AppDataSet.ExpenseRates.Count > 0 Then
                If MyExchangeRates Is Nothing Then
                    MyExchangeRates = New FrmExchangeRates
                    Dim Currency As String = AppDataSet.ExpenseRates.FindByEx_Id(CType(CmbCountry.SelectedValue, Short)).Ex_Currency
                    ' CountryId is passed only when the selected country's currency is not EUR.
                    If Currency <> "EUR" Then
                        MyExchangeRates.CountryId = CType(CmbCountry.SelectedValue, Integer)
                    End If
                    MyExchangeRates.Show()
                End If
                MyExchangeRates.Focus()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves only when the travel time is a whole number of quarter hours: 7.75 Mod 0.25 is 0 and
    ''' passes, while 7.70 leaves 0.2, which returns to page 1 with an error message.
    ''' </summary>
    Private Sub WtbSaveClose_Click(sender As Object, e As EventArgs) Handles WtbSaveClose.Click

        If ((CType(LabTravelTimeValue.Text, Single) Mod 0.25).Equals(0.0)) = False Then
            MyTabControlCancel = False
            TcEditExpenses.SelectedIndex = 0
            MyTabControlCancel = True
            MessageBox.Show(My.Resources.Language.Msg_SpecifiedTime, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MyEditMode = True Then
            SaveEdit()
        Else
            SaveNew()
        End If

        ' Setting DialogResult closes the form when it is shown modally, and the caller receives
        ' OK.
        DialogResult = DialogResult.OK

    End Sub

    ''' <summary>
    ''' Saves the day under the same quarter-hour rule, then prepares the form for the following day
    ''' without closing it.
    ''' </summary>
    Private Sub WtbSaveNew_Click(sender As Object, e As EventArgs) Handles WtbSaveNew.Click

        If ((CType(LabTravelTimeValue.Text, Single) Mod 0.25).Equals(0.0)) = False Then
            MyTabControlCancel = False
            TcEditExpenses.SelectedIndex = 0
            MyTabControlCancel = True
            MessageBox.Show(My.Resources.Language.Msg_SpecifiedTime, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        SaveNew()

        'Ansonsten Formulare zurücksetzen
        DtpDate.Value = DateAdd(DateInterval.Day, 1, DtpDate.Value)
        MyTabControlCancel = False
        TcEditExpenses.SelectedIndex = 0
        MyTabControlCancel = True
        ' Only the start time, the reduction box and the documents are reset; the purpose, end
        ' time, country and breakfast box keep their values.
        ClFrom.TextTime = "0"
        ChbReduction.Checked = False
        DgvDocuments.Rows.Clear()

    End Sub

#End Region

End Class
