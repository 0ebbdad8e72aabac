Option Strict On

Public Class UcHolidaysList
    ''' <summary>
    ''' Enthält übernommene Arbeitszeitdaten.
    ''' </summary>
    Private DtHolidaysList As DataTable


    ''' <summary>
    ''' Erstellt die Liste.
    ''' </summary>
    Public Sub Recalculation()
        ' Rebuilds the whole list from the work-time records. It must run only after OnLoad,
        ' because the list table is created there and is Nothing before.
        Dim wdTime As DateTime
        Dim Counter As Integer
        Dim LastYear As Integer
        Dim LeaveForAYear As Double 'Urlaubsanspruch für ein Jahr. 
        Dim LeaveForAll As Double 'Aktueller Urlaubanspruch. wird addiert und Subtrahiert.
        Dim MyView As New DataView(AppDataSet.WorkTime)
        Dim MyRow As DataRow

        '-----------------------------------------------
        'Info anzeigen.
        '-----------------------------------------------
        If AppDataSet.WorkTime.Count = 0 Then
            LabHolidaysListInfo.Text = My.Resources.Language.Info_NoVacationData
        Else
            LabHolidaysListInfo.Text = String.Format(My.Resources.Language.Info_RemainingVacation, GetFirstWorktimeDate.ToShortDateString)
        End If

        'Liste leeren.
        DtHolidaysList.Rows.Clear()

        ''IDs durchnummerieren.
        Counter = 1

        ''Tabelle nach Datum sortieren.Notwendig, damit es für die Änderung der Jahre funktioniert.
        MyView.Sort = "Wt_Date"

        'Jahr des ersten Datensatzes.
        If MyView.Count.Equals(0) Then
            ' With no records the list holds only the starting row, dated today and showing the
            ' correction value.
            wdTime = Now()
        Else
            wdTime = CDate(MyView(0)("Wt_Date"))
        End If

        ' The starting balance is the correction value alone. The first record's year gets no
        ' annual allowance; it is added only when a later year begins. Example: correction 5,
        ' allowance 30, records in 2022 and 2023 give 5 for 2022 and 35 from January 2023. Rows(0)
        ' requires at least one user row.
        LeaveForAll = CSng(AppDataSet.User.Rows(0)("User_CorrectionValue"))

        LastYear = wdTime.Year

        'Hinweiszeile Einstellungsdatum erstellen.
        MyRow = DtHolidaysList.NewRow
        MyRow.Item("ID") = Counter
        MyRow.Item("Date") = wdTime
        MyRow.Item("Comment") = My.Resources.Language.App_FromUserData
        ' The starting row shows the correction value both as its change and as its balance.
        MyRow.Item("Value") = LeaveForAll
        MyRow.Item("State") = LeaveForAll
        DtHolidaysList.Rows.Add(MyRow)

        ' The year-change test only works because the view is sorted by Wt_Date. Unsorted records
        ' would switch back and forth between years and add the allowance again each time.
        For Each Row As DataRowView In MyView

            'Nur wenn es das neue Jahr ist, die Tageszähler erhöhen.
            If CDate(Row.Item("Wt_Date")).Year.Equals(LastYear) = False Then
                ' Counter is increased before every added row because ID is the primary key.
                ' Reusing a value would make Rows.Add throw.
                Counter = Counter + 1
                ' Each change of year adds exactly one allowance, however many years lie between.
                ' A jump from 2021 to 2024 adds the allowance once, not three times.
                LastYear = CDate(Row.Item("Wt_Date")).Year
                ''Jahresurlaubsanspruch.
                LeaveForAYear = CSng(AppDataSet.User.Rows(0)("User_AnnualLeave"))
                LeaveForAll = LeaveForAll + CSng(AppDataSet.User.Rows(0)("User_AnnualLeave"))

                'Neujahr erstellen.
                MyRow = DtHolidaysList.NewRow
                MyRow.Item("ID") = Counter
                ' The New Year row is dated 1 January, not the date of the record that triggered
                ' it. It therefore sorts before that year's first vacation entry.
                MyRow.Item("Date") = DateSerial(LastYear, 1, 1)
                MyRow.Item("Comment") = My.Resources.Language.App_NewYear & " (" & LastYear.ToString & ")"
                ' Value holds the change of this row and State the running balance after it. The
                ' same pattern applies to the vacation rows below.
                MyRow.Item("Value") = LeaveForAYear
                MyRow.Item("State") = LeaveForAll
                DtHolidaysList.Rows.Add(MyRow)
            End If

            ' Day type 5 subtracts half a day and type 6 a full day. Any other day type adds no
            ' row and leaves the balance unchanged. Example: 35 minus one type 5 and one type 6
            ' gives 33.5.
            If CInt(Row.Item("Wt_DayTyp")) = 5 Then
                Counter = Counter + 1
                MyRow = DtHolidaysList.NewRow
                MyRow.Item("ID") = Counter
                MyRow.Item("Date") = CDate(Row.Item("Wt_Date"))
                MyRow.Item("Comment") = MyDayTypNamesLong(CInt(Row.Item("WT_DayTyp")))
                LeaveForAYear = -0.5
                LeaveForAll = LeaveForAll - 0.5
                MyRow.Item("Value") = LeaveForAYear
                MyRow.Item("State") = LeaveForAll
                DtHolidaysList.Rows.Add(MyRow)

            ElseIf CInt(Row.Item("Wt_DayTyp")) = 6 Then
                Counter = Counter + 1
                MyRow = DtHolidaysList.NewRow
                MyRow.Item("ID") = Counter
                MyRow.Item("Date") = CDate(Row.Item("Wt_Date"))
                MyRow.Item("Comment") = MyDayTypNamesLong(CInt(Row.Item("WT_DayTyp")))
                LeaveForAYear = -1
                LeaveForAll = LeaveForAll - 1
                MyRow.Item("Value") = LeaveForAYear
                MyRow.Item("State") = LeaveForAll
                DtHolidaysList.Rows.Add(MyRow)
            End If
        Next
    End Sub

    'FUNC **********************************************************************************
    'Beim Laden des Dialogs die Feldeigenschaften einstellen.
    '***************************************************************************************
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Value and State are Single, so the Double balance is narrowed on storing. Halves such as
        ' 33.5 are represented exactly.
        Dim ClmId As New DataColumn("ID", GetType(Integer))
        Dim ClmDay As New DataColumn("Date", GetType(Date))
        Dim ClmText As New DataColumn("Comment", GetType(String))
        Dim ClmValue As New DataColumn("Value", GetType(Single))
        Dim ClmState As New DataColumn("State", GetType(Single))

        WtbExcel.Text = My.Resources.Language.But_Excel
        WtbExcel.ToolTipText = My.Resources.Language.ToolTip_ExcelExport

        'Tabelle der Liste erstellen.
        DtHolidaysList = New DataTable()
        ' ID becomes the primary key in the next statement, so every row needs its own Counter
        ' value.
        DtHolidaysList.Columns.AddRange({ClmId, ClmDay, ClmText, ClmValue, ClmState})

        'Indexierung der ID Spalte.
        DtHolidaysList.Constraints.Add("Key1", ClmId, True)

        DgvDoubleBuffered(DgvHolidaysList, True)

        'Darstellung der Tabelle festlegen.
        With DgvHolidaysList
            .AllowDrop = False                                                       'Manuelles Verschieben der Zeilen nicht erlauben.
            .AllowUserToAddRows = False                                              'Manuelles hinzufügen nicht erlauben.
            .AllowUserToDeleteRows = False                                           'Manuelles löschen nicht erlauben.
            .AllowUserToOrderColumns = False                                         'Manuelles verschieben von Spalten nicht erlauben.
            .AllowUserToResizeColumns = False                                        'Manuelles Verändern der Spaltengröße nicht erlauben.
            .AllowUserToResizeRows = False                                           'Manuelles Vergrößern der Zeilen nicht erlauben.
            ' Columns come only from the DataSourceChanged handler. Automatic generation would add
            ' a second set bound to the same fields.
            .AutoGenerateColumns = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None              'Nicht reagieren, wenn die Zellen verändert werden.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None                    'Nicht reagieren, wenn Elemente verändert werden.
            .EnableHeadersVisualStyles = False                                       'Das Aussehen der Spaltenköpfe nicht vom System übernehmen.

            'Allgemeine Eigenschaften.
            .BackgroundColor = SystemColors.AppWorkspace                             'Die Hintergrundfarbe nach dem letzten Datensatz.
            'Standard-Eigenschaften für Zellen festlegen.
            .DefaultCellStyle.BackColor = SystemColors.Window                        'Die Hintergrundfarbe für die Zelle.
            .DefaultCellStyle.ForeColor = SystemColors.ControlText                   'Die Schriftfarbe in der Zelle.
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)            'Die Schriftart.
            .BorderStyle = BorderStyle.FixedSingle                                   'Form des Rahmen.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect                 'Es wird immer die ganze Zeile selektiert.
            .MultiSelect = False                                                     'Es kann immer nur eine Zeile selektiert werden.
            .RowHeadersVisible = False                                               'Die erste Spalte ausblenden.
            .ReadOnly = True

            'Standardeigenschaften für Datenzeilen festlegen.
            'Hintergrundfarbe und Schriftfarbe für selektierte Zeile festlegen.
            .RowsDefaultCellStyle.SelectionBackColor = My.Settings.TableSelectionBackColor
            .RowsDefaultCellStyle.SelectionForeColor = My.Settings.TableSelectionForeColor

            'Eigenschaften für die Spaltenköpfe deklarieren.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing      'Resizing nicht erlauben.
            .ColumnHeadersHeight = 26                                                                   'Höhe der Spalten.
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control                             'Die Hintergrundfarbe für die Zelle im "unselected state".
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Control                    'Die Hintergrundfarbe für die Zelle im "selected state".
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.WindowText                          'Die Schriftfarbe für die Zellen im "unselected state".
            .ColumnHeadersDefaultCellStyle.SelectionForeColor = SystemColors.HighlightText              'Die Schriftfarbe für die Zelle im "selected state".      
            .ColumnHeadersDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 10)                  'Die Schriftart für die Spaltenköpfe der Datagrid Zelle.

            .RowTemplate.Height = 22                                                 'Die Höhe der Zeile wird vorgegeben.
            .ShowCellToolTips = True                                                 'Zeigt den Hilfetext an.     
            .ColumnHeadersVisible = True                                             'Spaltenköpfe einblenden.
            .CellBorderStyle = DataGridViewCellBorderStyle.Single                    'Rahmen zwischen den Zellen.
            .StandardTab = False                                                     'Mit Tab nicht zum Kopf der Tabelle.
            'Verknüpfung mit der Tabelle.
            .DataSource = New BindingSource(DtHolidaysList, "") ' its own CurrencyManager, so the rebind below does not leave Mono a second one adding rows
            .BindingContext = New BindingContext ' Mono links columns added in DataSourceChanged only on a new binding
        End With

        MyBase.OnLoad(e)
    End Sub

    'FUNC **********************************************************************************
    'Objekte freimachen.
    '***************************************************************************************
    Private Sub UcHolidaysList_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        'Tabelle freimachen.
        If DtHolidaysList IsNot Nothing Then DtHolidaysList.Dispose()
    End Sub

    'FUNC **********************************************************************************
    'Spalten gestalten und platzieren.
    '***************************************************************************************
    Private Sub DgvHolidaysList_DataSourceChanged(sender As Object, e As EventArgs) Handles DgvHolidaysList.DataSourceChanged
        ' Runs whenever DataSource is set and appends six columns each time. Assigning the source
        ' more than once would duplicate them. The indexes 0 to 5 assume the grid was empty
        ' before, and CellFormatting relies on 3 being the comment and 4 and 5 the numbers.
        With DgvHolidaysList
            'Hinzufügen, formatieren und positionieren der Spalten.
            'Nr.
            .Columns.Add("ColNo", My.Resources.Language.List_No)
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter   'Zentrieren.
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet                     'Größe nicht automatisch anpassen.
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(0).Width = 60
            .Columns(0).DataPropertyName = "ID"

            'Wochentag.
            .Columns.Add("ColDate_Day", My.Resources.Language.List_Day)
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet                     'Größe nicht automatisch anpassen.
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' This column and the next are both bound to Date. This one shows only the abbreviated
            ' weekday.
            .Columns(1).DefaultCellStyle.Format = "ddd"

            .Columns(1).Width = 40
            .Columns(1).DataPropertyName = "Date"

            'Date.
            .Columns.Add("ColDate", My.Resources.Language.List_Date)
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet                     'Größe nicht automatisch anpassen.
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 90
            .Columns(2).DataPropertyName = "Date"

            'Comment.
            .Columns.Add("ColComment", My.Resources.Language.List_Occurrence)
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill                        'Größe automatisch anpassen.
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).MinimumWidth = 150                                                       'Minimale Breite.  
            .Columns(3).DataPropertyName = "Comment"

            'Value.
            .Columns.Add("ColValue", My.Resources.Language.List_Should)
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet                     'Größe nicht automatisch anpassen.
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' One decimal place keeps half days visible.
            .Columns(4).DefaultCellStyle.Format = "0.0"                                'Formatvorgabe.
            .Columns(4).Width = 50
            .Columns(4).DataPropertyName = "Value"

            'State.
            .Columns.Add("ColState", My.Resources.Language.List_Have)
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet                     'Größe nicht automatisch anpassen.
            .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable                        'Sortieren ist verboten.
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Format = "0.0"                                'Formatvorgabe.
            .Columns(5).Width = 75
            .Columns(5).DataPropertyName = "State"
        End With
    End Sub

    'FUNC **********************************************************************************
    'Blockfarben und Kommentarfarbe einstellen
    '***************************************************************************************
    Private Sub DgvHolidaysList_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvHolidaysList.CellFormatting

        'Alle Zeilen, die keine Kommentare enthalten, werden eingefärbt (die Namen der Zeilen).
        If e.ColumnIndex = 3 Then
            'Wenn die Zelle Namen enthält, eingrauen.
            If CStr(e.Value) = My.Resources.Language.App_FromUserData OrElse
            InStr(e.Value.ToString, My.Resources.Language.App_NewYear) > 0 Then
                ' Rows are recognised by their displayed text. Changing the resource strings
                ' changes which rows are tinted, and any comment that contains the New Year text
                ' is tinted too. The colour is set on the whole row, not just this cell.
                DgvHolidaysList.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.TableSpezialBackColor1
            End If
        End If

        'Negative Werte rot einfärben.
        If e.ColumnIndex = 4 OrElse e.ColumnIndex = 5 Then
            ' Only the change and balance columns are checked. A balance drops below zero once
            ' more days are taken than were available.
            If CDbl(e.Value) < 0 Then
                e.CellStyle.ForeColor = Color.Red
            End If
        End If
    End Sub

    'FUNC **********************************************************************************
    'Position der Scrollbar festlegen.
    '***************************************************************************************
    Private Sub DgvHolidaysList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DgvHolidaysList.RowsAdded
        ' Binding adds the rows one by one, so each row scrolls into view and is selected in turn.
        ' After a rebuild the last row is the one shown and selected.
        With DgvHolidaysList
            'Die Scrollbar in der Liste auf die Position der neuen Zeile bringen.
            .FirstDisplayedScrollingRowIndex = e.RowIndex

            'Bei bedarf die Zeile Markieren.
            .Rows(e.RowIndex).Selected = True
        End With
    End Sub

    'FUNC **********************************************************************************
    'Es wird auf ein Feld geklickt
    '***************************************************************************************
    Private Sub DgvHolidaysList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DgvHolidaysList.Click
        ' Passes a click on the grid on as a click on this control, so handlers attached to the
        ' control also react to clicks inside the list.
        MyBase.OnClick(e)
    End Sub

    'FUNC **********************************************************************************
    'Klick auf den Excel Button".
    '***************************************************************************************
    Private Sub WtbExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WtbExcel.Click
        ' An empty list exports nothing and starts no Excel.
        If DtHolidaysList.Rows.Count > 0 Then
            Cursor = Cursors.WaitCursor
            Dim MyExcel As New Microsoft.Office.Interop.Excel.Application()
            MyExcel.DisplayFullScreen = False
            MyExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
            With MyExcel
                If MyExcel IsNot Nothing Then
                    Try
                        With CType(.Workbooks.Add.Worksheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)
                            ' Excel is made visible before the cells are filled, so the user sees
                            ' the sheet being written.
                            MyExcel.Visible = True
                            'Das Arbeitsblatt bekommt einen Namen.
                            .Name = My.Resources.Language.App_Holidays

                            'Alle Zellen"
                            With .Range("a1")
                                'In der ersten Zeile
                                .EntireRow.Font.Bold = True
                                ' Sets the width of column A, which receives the dates.
                                .EntireColumn.ColumnWidth = 10
                            End With

                            'Zeile B: Breite.
                            .Range("b1").EntireColumn.ColumnWidth = 25

                            'Spalte 0 Formatieren.
                            .Range("c1", "d1").EntireColumn.NumberFormat = "0.0"

                            'Die Spaltenköpfe hinzufügen.
                            .Cells(1, 1) = My.Resources.Language.List_Date
                            ' The export leaves out the ID and weekday columns. Columns A to D
                            ' hold date, comment, change and balance.
                            .Cells(1, 2) = My.Resources.Language.List_Occurrence
                            .Cells(1, 3) = My.Resources.Language.List_Should
                            .Cells(1, 4) = My.Resources.Language.List_Have

                            'Die Zeilen hinzufügen.
                            Dim Zeile As Integer = 1

                            For Each MyRow As DataRow In DtHolidaysList.Rows
                                ' Row 1 holds the headers, so data starts in row 2.
                                Zeile += 1

                                ' The date is passed as a date value, so Excel formats it and not
                                ' this code.
                                .Cells(Zeile, 1) = MyRow("Date")
                                .Cells(Zeile, 2) = MyRow("Comment").ToString
                                .Cells(Zeile, 3) = MyRow("Value")
                                .Cells(Zeile, 4) = MyRow("State")
                            Next
                        End With

                        'Excel anzeigen.
                        MyExcel.ActiveWindow.Activate()


                    Catch

                        ' Any failure while filling the sheet ends in this single general message.
                        MessageBox.Show(My.Resources.Language.Msg_ExcelError, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End With
            Cursor = Cursors.Default
        End If
    End Sub
End Class
