' Keeps the application's shared state and services: one typed DataSet stored as an XML file in
' the user's roaming application-data folder, lookup arrays for day types, document kinds,
' payments and federal states, and helpers for times, dates, auto-complete lists and printing.
' LoadAppDataset fills AppDataSet at start, and SaveAppDataset writes it back only when it has
' changes. Reference data for public holidays, expense rates and flat rates is read from a MySQL
' server by the Get*Table functions. The matching Update*Table routine merges whatever table sits
' in the related Tmp* field into AppDataSet, then clears that field. Every server routine first
' checks AppIsOnline and opens its own connection from MyConnection; an exception inside its Try
' block is stored in MySQLErrorMessageString instead of being raised.
Imports System.IO
Imports MySql.Data.MySqlClient

Module ModApplication

   '>>> global Variables
   Public AppIsOnline As Boolean
   ''' <summary>
   ''' Assigned only in the Catch blocks of the server routines, so it keeps the text of the last
   ''' failure even after later calls succeed.
   ''' </summary>
   Public MySQLErrorMessageString As String

   ''' <summary>
   ''' The single in-memory store for all user data, filled by LoadAppDataset and written by
   ''' SaveAppDataset; both read and write the XML without a schema, so the typed DsWorktime
   ''' definition decides the tables and columns.
   ''' </summary>
   Public AppDataSet As DsWorktime = New DsWorktime With {
      .DataSetName = "DsWorktime",
      .SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
   }

   ' Global Printer
   Public AppPrinterSetting As New System.Drawing.Printing.PrinterSettings

   ' Daytyp names
   Public MyDayTypNamesLong() As String = New String() {My.Resources.Language.App_PublicHoliday,
                                                      My.Resources.Language.App_Saturday,
                                                      My.Resources.Language.App_Sunday,
                                                      My.Resources.Language.App_OwnHoliday,
                                                      My.Resources.Language.App_WorkingDay,
                                                      My.Resources.Language.App_HalfDayHoliday,
                                                      My.Resources.Language.App_OneDayHoliday,
                                                      My.Resources.Language.App_SpecialLeave,
                                                      My.Resources.Language.App_Sick,
                                                      My.Resources.Language.App_ReduceOvertime,
                                                      My.Resources.Language.App_ShortTimeWork}

   ''' <summary>
   ''' Short codes parallel to MyDayTypNamesLong, with the same 11 entries in the same order, so one
   ''' day-type number indexes both arrays.
   ''' </summary>
   Public MyDayTypNamesShort() As String = New String() {"PHL",
                                                         "SAT",
                                                         "SUN",
                                                         "OHL",
                                                         "WDY",
                                                         "HDH",
                                                         "ODH",
                                                         "SPL",
                                                         "SIK",
                                                         "ROT",
                                                         "STW"}

   ''' <summary>
   ''' Any image added to this list is scaled to 48 by 48 pixels.
   ''' </summary>
   Public MyDayTypImageList As New System.Windows.Forms.ImageList With {
      .ImageSize = New System.Drawing.Size(48, 48)
   }

   Public MyDocumentKinds() As String = New String() {
            My.Resources.Language.App_Hotel,
            My.Resources.Language.App_Vehicle,
            My.Resources.Language.App_Others
            }

   Public MyDocumentPayments() As String = New String() {
            My.Resources.Language.App_Visa,
            My.Resources.Language.App_Privat
            }

   ' Global FederalStates names
   Public MyFederalStates() As String = New String() {
            "Baden-Württemberg",
            "Bayern",
            "Berlin",
            "Brandenburg",
            "Bremen",
            "Hamburg",
            "Hessen",
            "Mecklenburg-Vorpommern",
            "Niedersachsen",
            "Nordrhein-Westfalen",
            "Rheinland-Pfalz",
            "Saarland",
            "Sachsen-Anhalt",
            "Sachsen",
            "Schleswig-Holstein",
            "Thüringen"
            }

   'public holidays
   Public TmpPubHoliday As DataTable
   ''' <summary>
   ''' Staging tables for the merges: UpdateExpenseRatesTable and UpdateFlatRateTable act only while
   ''' these are not Nothing, and reset them to Nothing afterwards.
   ''' </summary>
   Public TmpExpenseRate As DataTable
   Public TmpFlatRate As DataTable

   ''' <summary>
   ''' When True, SaveAppDataset writes nothing even if AppDataSet has pending changes.
   ''' </summary>
   Public DatasetDoNotSave As Boolean
   '<<< global Variables

   '>>> Worktime folder
   Public Function GetApplicationDataFolder() As String
      ' The result always ends in a backslash, so callers can append a bare file name, as
      ' GetAppDatasetFile does.
      Dim MyResult As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WorkTime3\"
      ' check if directory exists, - if not create it
      If Not Directory.Exists(MyResult) Then
         ' Creating the folder on every call means each file path built from it can be written
         ' without a separate check.
         Directory.CreateDirectory(MyResult)
      End If
      Return MyResult
   End Function

   Public Function GetAppDatasetFile() As String
      Return GetApplicationDataFolder() & "WorkTime3.xml"
   End Function

   ''' <summary>
   ''' Returns the data file size in kilobytes. CInt rounds half to even: 1536 bytes gives 1.5,
   ''' which becomes 2, and 2560 bytes gives 2.5, which also becomes 2. When the file is absent the
   ''' function ends without a Return and yields the Integer default, 0.
   ''' </summary>
   Public Function GetDataBaseSize() As Integer       '> in KB
      If File.Exists(GetAppDatasetFile) Then
         Return CInt(My.Computer.FileSystem.GetFileInfo(GetAppDatasetFile()).Length / 1024)
      End If
   End Function

   Public Sub LoadAppDataset()
      If File.Exists(GetAppDatasetFile) Then
         ' Tells the Catch block whether the failure came before the load finished; if so, the
         ' tables must be emptied and taken out of load mode.
         Dim LoadEnded As Boolean = False
         Try
            For Each Table As DataTable In AppDataSet.Tables
               ' Load mode suspends notifications, index upkeep and constraint checks until
               ' EndLoadData. EndLoadData checks the constraints again, so a file that breaks a
               ' key or relation can throw there as well as in ReadXml.
               Table.BeginLoadData()
            Next
            AppDataSet.ReadXml(GetAppDatasetFile, XmlReadMode.IgnoreSchema)
            For Each Table As DataTable In AppDataSet.Tables
               Table.EndLoadData()
            Next
            ' From here on the data is loaded; a failure of the backup copy below keeps the data
            ' instead of clearing it.
            LoadEnded = True
            ' ----------
            File.Copy(GetAppDatasetFile, GetApplicationDataFolder() & "WorkTime3Copy.xml", True)
         Catch ex As Exception
            If Not LoadEnded Then
               ' Discards a half-read file so the application starts empty rather than with
               ' partial data. Each table is then taken out of load mode so it behaves normally
               ' again.
               AppDataSet.Clear()
               For Each Table As DataTable In AppDataSet.Tables
                  Table.EndLoadData()
               Next
            End If
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The backup is written only after a successful load, so its last-write date tells the
            ' user the state of the last file that loaded.
            If File.Exists(GetApplicationDataFolder() & "WorkTime3Copy.xml") Then
               Dim infoReader As New System.IO.FileInfo(GetApplicationDataFolder() & "WorkTime3Copy.xml")
               MessageBox.Show(String.Format(My.Resources.Language.Msg_DatabaseFileCopy, infoReader.LastWriteTime.ToShortDateString),
                               My.Application.Info.Title,
                               MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            End If
         End Try
      End If
      ' Runs whether or not a file was read, marking every row Unchanged; HasChanges in
      ' SaveAppDataset then reports only edits made after loading.
      AppDataSet.AcceptChanges()

   End Sub

   Public Sub SaveAppDataset()
      ' Rows changed, added or deleted since the last AcceptChanges trigger a write; with no
      ' changes the file on disk is left as it is.
      If AppDataSet.HasChanges Then
         If Not DatasetDoNotSave Then
            ' AcceptChanges runs before the write, so rows marked Deleted are removed for good and
            ' do not appear in the XML.
            AppDataSet.AcceptChanges()
            AppDataSet.WriteXml(GetAppDatasetFile, XmlWriteMode.IgnoreSchema)
         End If
      End If
   End Sub

   'public holidays
   Public Sub UpdatePublicHolidayTable()
      ' Nothing staged means no merge. A staged table with rows is synced into PubHoliday by date.
      ' A staged table with no rows clears PubHoliday completely.
      If Not TmpPubHoliday Is Nothing Then

         If TmpPubHoliday.Rows.Count > 0 Then
            Dim MyDataRow As DataRow
            For Each MyTableRow As DataRow In TmpPubHoliday.Rows
               ' The typed lookup by the Ph_Date key either finds the local row to update or
               ' returns Nothing, and the row is then inserted.
               MyDataRow = AppDataSet.PubHoliday.FindByPh_Date(CDate(MyTableRow.Item("Ph_Date")))
               If MyDataRow Is Nothing Then
                  MyDataRow = AppDataSet.PubHoliday.NewRow
                  MyDataRow.Item("Ph_Date") = MyTableRow.Item("Ph_Date")
                  MyDataRow.Item("Ph_Name") = MyTableRow.Item("Ph_Name")
                  AppDataSet.PubHoliday.Rows.Add(MyDataRow)
               Else
                  ' The name is assigned only when the text differs, so holidays whose names match
                  ' stay Unchanged and do not count toward HasChanges.
                  If Not MyTableRow.Item("Ph_Name").ToString = MyDataRow.Item("Ph_Name").ToString Then
                     MyDataRow.Item("Ph_Name") = MyTableRow.Item("Ph_Name")
                  End If
               End If
            Next
            ' Removes local holidays whose date is absent from the staged table. Rows.Find needs
            ' the staged table to have a primary key, which GetPublicHolidaysTable sets through
            ' FillSchema. The loop runs backwards because deleting a row that was just added takes
            ' it out of the collection, and a forward index would then skip a row.
            For I As Integer = AppDataSet.PubHoliday.Rows.Count - 1 To 0 Step -1
               MyDataRow = AppDataSet.PubHoliday.Rows.Item(I)
               If TmpPubHoliday.Rows.Find(MyDataRow.Item("Ph_Date")) Is Nothing Then
                  MyDataRow.Delete()
               End If
            Next
         Else
            For I As Integer = AppDataSet.PubHoliday.Rows.Count - 1 To 0 Step -1
               AppDataSet.PubHoliday.Rows.Item(I).Delete()
            Next
         End If

         ' Clearing the staging field makes each staged table merge only once.
         TmpPubHoliday = Nothing

      End If
   End Sub

   'expense rates
   Public Sub UpdateExpenseRatesTable()
      ' Same sync as UpdatePublicHolidayTable, keyed on Ex_Id: staged rows are inserted or
      ' updated, local rows missing from the staged table are deleted, and an empty staged table
      ' clears ExpenseRates.
      If Not TmpExpenseRate Is Nothing Then

         If TmpExpenseRate.Rows.Count > 0 Then
            Dim MyDataRow As DataRow
            For Each MyTableRow As DataRow In TmpExpenseRate.Rows
               ' Ex_Id is converted to Short to match the typed key lookup; a staged value outside
               ' the Short range throws here.
               MyDataRow = AppDataSet.ExpenseRates.FindByEx_Id(CType(MyTableRow.Item("Ex_Id"), Short))
               If MyDataRow Is Nothing Then
                  MyDataRow = AppDataSet.ExpenseRates.NewRow
                  MyDataRow.Item("Ex_Id") = MyTableRow.Item("Ex_Id")
                  MyDataRow.Item("Ex_Country") = MyTableRow.Item("Ex_Country")
                  MyDataRow.Item("Ex_Currency") = MyTableRow.Item("Ex_Currency")
                  MyDataRow.Item("Ex_Hrs08") = MyTableRow.Item("Ex_Hrs08")
                  MyDataRow.Item("Ex_Hrs24") = MyTableRow.Item("Ex_Hrs24")
                  AppDataSet.ExpenseRates.Rows.Add(MyDataRow)
               Else
                  If Not MyTableRow.Item("Ex_Country").ToString = MyDataRow.Item("Ex_Country").ToString Then
                     MyDataRow.Item("Ex_Country") = MyTableRow.Item("Ex_Country")
                  End If
                  If Not MyTableRow.Item("Ex_Currency").ToString = MyDataRow.Item("Ex_Currency").ToString Then
                     MyDataRow.Item("Ex_Currency") = MyTableRow.Item("Ex_Currency")
                  End If
                  ' The hour rates are compared as Single, so a difference in storage type alone,
                  ' such as 12 stored as Decimal against 12 stored as Single, does not count as a
                  ' change.
                  If Not CSng(MyTableRow.Item("Ex_Hrs08")) = CSng(MyDataRow.Item("Ex_Hrs08")) Then
                     MyDataRow.Item("Ex_Hrs08") = MyTableRow.Item("Ex_Hrs08")
                  End If
                  If Not CSng(MyTableRow.Item("Ex_Hrs24")) = CSng(MyDataRow.Item("Ex_Hrs24")) Then
                     MyDataRow.Item("Ex_Hrs24") = MyTableRow.Item("Ex_Hrs24")
                  End If
               End If
            Next
            For I As Integer = AppDataSet.ExpenseRates.Rows.Count - 1 To 0 Step -1
               MyDataRow = AppDataSet.ExpenseRates.Rows.Item(I)
               ' Rows.Find looks up the staged table's primary key, which GetExpenseRatesTable
               ' sets through FillSchema with AddWithKey.
               If TmpExpenseRate.Rows.Find(MyDataRow.Item("Ex_Id")) Is Nothing Then
                  MyDataRow.Delete()
               End If
            Next
         Else
            For I As Integer = AppDataSet.ExpenseRates.Rows.Count - 1 To 0 Step -1
               AppDataSet.ExpenseRates.Rows.Item(I).Delete()
            Next
         End If

         ' Resets the staging field so the same table is not merged twice.
         TmpExpenseRate = Nothing

      End If
   End Sub

   'flat rates
   Public Sub UpdateFlatRateTable()
      ' Same sync pattern keyed on Fr_Id for FlatRate, with an empty staged table clearing all
      ' local flat rates.
      If Not TmpFlatRate Is Nothing Then

         If TmpFlatRate.Rows.Count > 0 Then
            Dim MyDataRow As DataRow
            For Each MyTableRow As DataRow In TmpFlatRate.Rows
               MyDataRow = AppDataSet.FlatRate.FindByFr_Id(CType(MyTableRow.Item("Fr_Id"), Short))
               If MyDataRow Is Nothing Then
                  MyDataRow = AppDataSet.FlatRate.NewRow
                  MyDataRow.Item("Fr_Id") = MyTableRow.Item("Fr_Id")
                  MyDataRow.Item("Fr_Name") = MyTableRow.Item("Fr_Name")
                  MyDataRow.Item("Fr_Value") = MyTableRow.Item("Fr_Value")
                  AppDataSet.FlatRate.Rows.Add(MyDataRow)
               Else
                  If Not MyTableRow.Item("Fr_Name").ToString = MyDataRow.Item("Fr_Name").ToString Then
                     MyDataRow.Item("Fr_Name") = MyTableRow.Item("Fr_Name")
                  End If
                  ' Numeric comparison as Single, so only a real value change marks the row
                  ' Modified.
                  If Not CSng(MyTableRow.Item("Fr_Value")) = CSng(MyDataRow.Item("Fr_Value")) Then
                     MyDataRow.Item("Fr_Value") = MyTableRow.Item("Fr_Value")
                  End If
               End If
            Next
            For I As Integer = AppDataSet.FlatRate.Rows.Count - 1 To 0 Step -1
               MyDataRow = AppDataSet.FlatRate.Rows.Item(I)
               If TmpFlatRate.Rows.Find(MyDataRow.Item("Fr_Id")) Is Nothing Then
                  MyDataRow.Delete()
               End If
            Next
         Else
            For I As Integer = AppDataSet.FlatRate.Rows.Count - 1 To 0 Step -1
               AppDataSet.FlatRate.Rows.Item(I).Delete()
            Next
         End If

         ' Of the three merge routines, only this one records the update time, and it does so
         ' whether the staged table had rows or was empty.
         My.Settings.DB_LastUpdate = Now

         TmpFlatRate = Nothing

      End If
   End Sub
   '<<< Worktime folder

   'get difference in hours
   Public Function TimeDiff(B As Date, E As Date, Break As Single) As Double
      ' Whole minutes between start and end, in hours, minus the break in hours. Example: start
      ' 08:00, end 16:30, break 0.5 gives 510 / 60 − 0.5 = 8.0. A negative result appears when the
      ' end lies before the start or the break is longer than the interval.
      Return DateDiff(DateInterval.Minute, B, E) / 60 - Break
   End Function

   ''' <summary>
   ''' Turns an HHMM integer into clock text. Example: 830 is padded to "0830", and a colon is
   ''' inserted at position 2, giving "08:30". The value 2400 takes its own branch and returns
   ''' "24:00".
   ''' </summary>
   Public Function GetTimeString(Time As Integer) As String
      If Time.Equals(2400) Then
         Return "24:00"
      Else
         Return Format(Time, "0000").Insert(2, ":")
      End If
   End Function

   'get the first worktime date
   Public Function GetFirstWorktimeDate() As Date
      ' Compute skips rows marked Deleted. With an empty table the function returns today's date,
      ' so date pickers and ranges always get a value.
      If AppDataSet.WorkTime.Count > 0 Then
         Return CDate(AppDataSet.WorkTime.Compute("MIN(Wt_Date)", Nothing))
      Else
         Return Now.Date
      End If
   End Function

   'get the first expenses Date
   Public Function GetFirstExpensesDate() As Date
      ' Same rule as GetFirstWorktimeDate, applied to the expense dates.
      If AppDataSet.Expenses.Count > 0 Then
         Return CDate(AppDataSet.Expenses.Compute("MIN(Ep_Date)", Nothing))
      Else
         Return Now.Date
      End If
   End Function

   'get the last worktime date
   Public Function GetLastWorktimeDate() As Date
      ' Latest work-time date, or today when no work-time rows exist.
      If AppDataSet.WorkTime.Count > 0 Then
         Return CDate(AppDataSet.WorkTime.Compute("MAX(Wt_Date)", Nothing))
      Else
         Return Now.Date
      End If
   End Function

   'get the last expenses Date
   Public Function GetLastExpensesDate() As Date
      ' Latest expense date, or today when no expense rows exist.
      If AppDataSet.Expenses.Count > 0 Then
         Return CDate(AppDataSet.Expenses.Compute("MAX(Ep_Date)", Nothing))
      Else
         Return Now.Date
      End If
   End Function

   ''' <summary>
   ''' Builds one auto-complete list from work-time notes and expense purposes. Each non-empty text
   ''' is added once, by exact match. Rows marked Deleted are skipped because reading their fields
   ''' would throw.
   ''' </summary>
   Public Function GetNoteStringCollection() As AutoCompleteStringCollection
      Dim MyAutoCompleteStringCollection As New AutoCompleteStringCollection
      Dim MyString As String
      Dim MyRowsCount As Integer = AppDataSet.WorkTime.Rows.Count
      If Not MyRowsCount.Equals(0) Then
         For Each MyDataRow As DataRow In AppDataSet.WorkTime.Rows
            If MyDataRow.RowState = DataRowState.Deleted Then Continue For
            MyString = MyDataRow("Wt_Note").ToString
            ' MyRowsCount is reused to hold the IndexOf result; −1 means the text is not yet in
            ' the list.
            MyRowsCount = MyAutoCompleteStringCollection.IndexOf(MyString)
            If MyRowsCount.Equals(-1) AndAlso MyString.Length > 0 Then
               MyAutoCompleteStringCollection.Add(MyString)
            End If
         Next
      End If

      ' The same de-duplication continues over Expenses, so a purpose that repeats a note is not
      ' added twice.
      MyRowsCount = AppDataSet.Expenses.Rows.Count
      If Not MyRowsCount.Equals(0) Then
         For I = 0 To AppDataSet.Expenses.Rows.Count - 1
            If Not AppDataSet.Expenses.Rows(I).RowState = DataRowState.Deleted Then
               MyString = AppDataSet.Expenses.Rows(I).Item("Ep_Purpose").ToString
               If MyAutoCompleteStringCollection.IndexOf(MyString).Equals(-1) AndAlso MyString.Length > 0 Then
                  MyAutoCompleteStringCollection.Add(MyString)
               End If
            End If
         Next
      End If

      Return MyAutoCompleteStringCollection
   End Function

   ''' <summary>
   ''' Distinct non-empty Ov_Operation texts from the overtime rows, skipping deleted rows, for
   ''' auto-completion.
   ''' </summary>
   Public Function GetOperationsCollection() As AutoCompleteStringCollection
      Dim MyAutoCompleteStringCollection As New AutoCompleteStringCollection
      Dim MyString As String
      If Not AppDataSet.Overtimes.Rows.Count.Equals(0) Then
         For Each MyDataRow As DataRow In AppDataSet.Overtimes.Rows
            If MyDataRow.RowState = DataRowState.Deleted Then Continue For
            MyString = MyDataRow("Ov_Operation").ToString
            If MyAutoCompleteStringCollection.IndexOf(MyString).Equals(-1) AndAlso MyString.Length > 0 Then
               MyAutoCompleteStringCollection.Add(MyString)
            End If
         Next
      End If
      Return MyAutoCompleteStringCollection
   End Function

   ''' <summary>
   ''' Leave balance up to a given date. It takes the stored correction value, adds one annual
   ''' allowance per calendar-year change between the first work-time entry and the end date, and
   ''' subtracts 0.5 for each half-day holiday and 1 for each one-day holiday on or before that
   ''' date. Example: correction 5, annual leave 30, first entry two years before LastDate: 5 + 2 ×
   ''' 30 = 65. One half day and two full days give 62.5. Without a user row the function returns
   ''' the Single default, 0.
   ''' </summary>
   Public Function GetRemainingHolidays(LastMonth As Int32, LastYear As Int32, Optional LastDay As Int32 = 0) As Single
      If Not AppDataSet.User.Rows.Count.Equals(0) Then

         Dim MyRemainingHolidays As Single = CSng(AppDataSet.User.Rows.Item(0).Item("User_CorrectionValue"))
         Dim LastDate As Date

         If LastDay.Equals(0) Then
            ' DateSerial with day 0 of the following month yields the last day of LastMonth. For
            ' December, month 13 rolls over into the next year correctly.
            LastDate = DateSerial(LastYear, LastMonth + 1, 0)  'the last day of that month
         Else
            ' With an explicit day, the date is built as day.month.year text and converted with
            ' CDate.
            LastDate = CDate(LastDay.ToString & "." & LastMonth.ToString & "." & LastYear.ToString)
         End If
         Dim AnnualLeave As Single = CSng(AppDataSet.User.Rows.Item(0).Item("User_AnnualLeave"))

         ' calculate possible holidays
         Dim MyDataView As New DataView(AppDataSet.WorkTime) With {
            .Sort = "Wt_Date",
            .RowFilter = "Wt_Date <='" & LastDate.ToShortDateString & "'"
         }

         ' With no work-time rows up to LastDate, no allowance is added and no leave is
         ' subtracted, so the result is the correction value alone.
         If Not MyDataView.Count.Equals(0) Then

            ' The view is sorted by Wt_Date, so item 0 is the earliest entry within the filter.
            Dim FirstDate As Date = CDate(MyDataView.Item(0).Item("Wt_Date"))
            ' The count is a year-number difference, not elapsed time: an entry in December
            ' followed by an end date in January adds one full allowance.
            Dim Years As Integer = LastDate.Year - FirstDate.Year
            MyRemainingHolidays += (Years * AnnualLeave)

            For Each MyRow As DataRowView In MyDataView
               If CInt(MyRow("Wt_DayTyp")).Equals(5) Then 'Half Day Holiday
                  MyRemainingHolidays -= 0.5F
               ElseIf CInt(MyRow("Wt_DayTyp")).Equals(6) Then  'One Day Holiday
                  MyRemainingHolidays -= 1
               End If
            Next

         End If

         Return MyRemainingHolidays

      End If
   End Function

   ''' <summary>
   ''' Next document number, one above the highest Do_Id; for example, a maximum of 7 gives 8. It
   ''' starts at 1 when the table is empty, or when MAX returns DBNull because every row is marked
   ''' Deleted.
   ''' </summary>
   Public Function GetNextDocumentId() As Int32
      If AppDataSet.Documents.Rows.Count = 0 Then
         Return 1
      Else
         Dim MaxId As Object = AppDataSet.Documents.Compute("MAX(Do_Id)", Nothing)
         If IsDBNull(MaxId) Then Return 1
         Return CInt(MaxId) + 1
      End If
   End Function

   'DataGridView Double Buffered
   Public Sub DgvDoubleBuffered(Dgv As DataGridView, Setting As Boolean)
      ' DoubleBuffered is a protected property of Control, so it is reached through reflection
      ' with the NonPublic and Instance flags; turning it on reduces flicker when the grid
      ' repaints.
      Dgv.GetType().GetProperty("DoubleBuffered",
                                Reflection.BindingFlags.Instance Or
                                Reflection.BindingFlags.NonPublic).SetValue(Dgv,
                                                                            Setting,
                                                                            Nothing)
   End Sub

   ''' <summary>
   ''' The rectangle is in hundredths of an inch, the unit of both PrintableArea and PaperSize.
   ''' </summary>
   Public Function GetPrintableArea(Settings As Drawing.Printing.PageSettings) As RectangleF
      ' Mono reports an empty PrintableArea and no hard margins; the paper size, likewise in
      ' portrait orientation, stands in for it there.
      Return If(Settings.PrintableArea.IsEmpty, New RectangleF(0, 0, Settings.PaperSize.Width, Settings.PaperSize.Height), Settings.PrintableArea)
   End Function

   ''' <summary>
   ''' Returns the names of the installed printers. With none installed, it returns one localized
   ''' placeholder entry, so the list is never empty.
   ''' </summary>
   Public Function GetInstalledPrinters() As List(Of String)
      Dim MyPrinters As New List(Of String)
      If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
         For I = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            MyPrinters.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters(I))
         Next
      Else
         MyPrinters.Add(My.Resources.Language.App_NoPrinter)
      End If
      Return MyPrinters
   End Function

   ''' <summary>
   ''' Builds a new, unopened connection from the saved settings on each call; the caller opens and
   ''' closes it. SslMode=Preferred uses TLS when the server offers it and a plain connection
   ''' otherwise.
   ''' </summary>
   Public Function MyConnection() As MySqlConnection
      Dim Returnvalue As New MySqlConnection
      Dim MyString As String = "SERVER=" & My.Settings.DB_Host &
                               ";PORT=" & My.Settings.DB_Port.ToString &
                               ";CONNECTIONTIMEOUT=" & My.Settings.DB_Timeout.ToString &
                               ";UID=" & My.Settings.DB_UserName &
                               ";PWD=" & My.Settings.DB_Password &
                               ";DATABASE=" & My.Settings.DB_DatabaseName &
                               ";SslMode=Preferred"
      Returnvalue.ConnectionString = MyString
      Return Returnvalue
   End Function

   ''' <summary>
   ''' Reads public holidays from the server. With State below 0 it returns every state's rows,
   ''' including Ph_State. With State 0 or above it returns only that state's date and name, ordered
   ''' by date. It returns Nothing when offline or on failure, so callers must test for Nothing
   ''' before merging.
   ''' </summary>
   Public Function GetPublicHolidaysTable(Optional State As Short = -1) As DataTable
      Dim MyDatatable As New DataTable
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim MyState As String = State.ToString
         Dim SelectString As String
         If State < 0 Then
            SelectString = "SELECT Ph_State,Ph_Date,Ph_Name FROM PubHoliday"
         Else
            SelectString = "SELECT Ph_Date,Ph_Name FROM PubHoliday WHERE Ph_State=" & MyState & " ORDER BY Ph_Date"
         End If
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               ' AddWithKey together with FillSchema copies the server's key definition into the
               ' table, which gives it the primary key that Rows.Find needs in the Update*Table
               ' merges.
               MyDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
               MyMysqlConnection.Open()
               MyDataAdapter.FillSchema(MyDatatable, SchemaType.Source)
               MyDataAdapter.Fill(MyDatatable)
               MyMysqlConnection.Close()
               ' Marks the fetched rows Unchanged, so the table starts with no pending changes.
               MyDatatable.AcceptChanges()
            Catch ex As Exception
               MyMysqlConnection.Close()
               ' On failure, Nothing replaces any partly filled table, and the message is kept for
               ' display.
               MyDatatable = Nothing
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         MyDatatable = Nothing
      End If
      Return MyDatatable
   End Function

   ''' <summary>
   ''' Sends the Added, Modified and Deleted rows of MyTable to the server's PubHoliday table.
   ''' Returns True on success and False when offline or on failure.
   ''' </summary>
   Public Function UpdatePublicHolidaysChanges(MyTable As DataTable) As Boolean
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT * FROM PubHoliday"
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyMysqlConnection.Open()
               ' The command builder derives its DELETE, UPDATE and INSERT statements from the
               ' SELECT * query, which requires the server table to have a primary key.
               Using Scb As New MySqlCommandBuilder(MyDataAdapter)
                  MyDataAdapter.DeleteCommand = Scb.GetDeleteCommand
                  MyDataAdapter.UpdateCommand = Scb.GetUpdateCommand
                  MyDataAdapter.InsertCommand = Scb.GetInsertCommand
                  ' Update applies each pending row change, and on success marks the rows as
                  ' accepted in MyTable.
                  MyDataAdapter.Update(MyTable)
               End Using
               MyMysqlConnection.Close()
               Return True
            Catch ex As Exception
               MyMysqlConnection.Close()
               ' Assigning to the function name sets the return value; after the Catch block the
               ' function ends and returns this False.
               UpdatePublicHolidaysChanges = False
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Fetches all expense rates ordered by Ex_Id, with the key set, for use in
   ''' UpdateExpenseRatesTable. Returns Nothing when offline or on failure.
   ''' </summary>
   Public Function GetExpenseRatesTable() As DataTable
      Dim MyDatatable As New DataTable
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT Ex_Id,Ex_Country,Ex_Currency,Ex_Hrs08,Ex_Hrs24 FROM Expenses ORDER BY Ex_Id"
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
               MyMysqlConnection.Open()
               MyDataAdapter.FillSchema(MyDatatable, SchemaType.Source)
               MyDataAdapter.Fill(MyDatatable)
               MyMysqlConnection.Close()
               MyDatatable.AcceptChanges()
            Catch ex As Exception
               MyMysqlConnection.Close()
               MyDatatable = Nothing
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         MyDatatable = Nothing
      End If
      Return MyDatatable
   End Function

   ''' <summary>
   ''' Writes the pending changes in MyTable to the server's Expenses table through commands built
   ''' from SELECT *. Returns True only after a successful Update.
   ''' </summary>
   Public Function UpdateExpenseRatesChanges(MyTable As DataTable) As Boolean
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT * FROM Expenses"
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyMysqlConnection.Open()
               Using Scb As New MySqlCommandBuilder(MyDataAdapter)
                  MyDataAdapter.DeleteCommand = Scb.GetDeleteCommand
                  MyDataAdapter.UpdateCommand = Scb.GetUpdateCommand
                  MyDataAdapter.InsertCommand = Scb.GetInsertCommand
                  MyDataAdapter.Update(MyTable)
               End Using
               MyMysqlConnection.Close()
               Return True
            Catch ex As Exception
               MyMysqlConnection.Close()
               UpdateExpenseRatesChanges = False
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Fetches all flat rates ordered by Fr_Id, with the key set, for use in UpdateFlatRateTable.
   ''' Returns Nothing when offline or on failure.
   ''' </summary>
   Public Function GetFlatRateTable() As DataTable
      Dim MyDatatable As New DataTable
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT Fr_Id,Fr_Name,Fr_Value FROM FlatRate ORDER BY Fr_Id"
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
               MyMysqlConnection.Open()
               MyDataAdapter.FillSchema(MyDatatable, SchemaType.Source)
               MyDataAdapter.Fill(MyDatatable)
               MyMysqlConnection.Close()
               MyDatatable.AcceptChanges()
            Catch ex As Exception
               MyMysqlConnection.Close()
               MyDatatable = Nothing
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         MyDatatable = Nothing
      End If
      Return MyDatatable
   End Function

   ''' <summary>
   ''' Writes the pending changes in MyTable to the server's FlatRate table. Returns False when
   ''' offline or when the update throws.
   ''' </summary>
   Public Function UpdateFlatRateChanges(MyTable As DataTable) As Boolean
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT * FROM FlatRate"
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyMysqlConnection.Open()
               Using Scb As New MySqlCommandBuilder(MyDataAdapter)
                  MyDataAdapter.DeleteCommand = Scb.GetDeleteCommand
                  MyDataAdapter.UpdateCommand = Scb.GetUpdateCommand
                  MyDataAdapter.InsertCommand = Scb.GetInsertCommand
                  MyDataAdapter.Update(MyTable)
               End Using
               MyMysqlConnection.Close()
               Return True
            Catch ex As Exception
               MyMysqlConnection.Close()
               UpdateFlatRateChanges = False
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Adds one UserData record built from the first user row, the program folder cut to 150
   ''' characters, the data file size in kilobytes and the application version. It needs a user row,
   ''' since Rows(0) is read before the Try block.
   ''' </summary>
   Public Sub InsertUserData()
      If AppIsOnline Then
         Dim InsertCommandString As String = "INSERT INTO UserData " &
                                             "(Ud_Organization,Ud_State,Ud_Name,Ud_Phone,Ud_EMail,Ud_AppDirectory,Ud_AppSize,Ud_AppVersion) " &
                                             "VALUES (@UdOrganization,@UdState,@UdName,@UdPhone,@UdEMail,@UdAppDirectory,@UdAppSize,@UdAppVersion)"
         Dim MyUserRow As DataRow = AppDataSet.User.Rows(0)
         Using MyMysqlConnection As MySqlConnection = MyConnection()
            Using Command As New MySqlCommand
               Try
                  MyMysqlConnection.Open()
                  Command.Connection = MyMysqlConnection
                  Command.CommandText = InsertCommandString
                  With Command
                     .Parameters.AddWithValue("@UdOrganization", MyUserRow.Item("User_Organization"))
                     .Parameters.AddWithValue("@UdState", MyUserRow.Item("User_State"))
                     .Parameters.AddWithValue("@UdName", MyUserRow.Item("User_Name"))
                     .Parameters.AddWithValue("@UdPhone", MyUserRow.Item("User_Phone"))
                     .Parameters.AddWithValue("@UdEMail", MyUserRow.Item("User_EMail"))
                     .Parameters.AddWithValue("UdAppDirectory", Left(My.Application.Info.DirectoryPath, 150))
                     ' The size is reported in whole kilobytes, rounded by GetDataBaseSize, and is
                     ' 0 when no data file exists.
                     .Parameters.AddWithValue("@UdAppSize", GetDataBaseSize)
                     .Parameters.AddWithValue("@UdAppVersion", My.Application.Info.Version.ToString)
                     .ExecuteNonQuery()
                  End With
                  MyMysqlConnection.Close()
               Catch ex As Exception
                  MyMysqlConnection.Close()
                  MySQLErrorMessageString = ex.Message
               End Try
            End Using
         End Using
      End If
   End Sub

   ''' <summary>
   ''' Posts a message under the first user's name. Returns True once the insert has run, and False
   ''' when offline or on failure.
   ''' </summary>
   Public Function InsertMessage(Text As String) As Boolean
      If AppIsOnline Then
         Dim InsertCommandString As String = "INSERT INTO Messages (Me_Name,Me_Text) VALUES (@MeName,@MeText)"
         Dim MyUserRow As DataRow = AppDataSet.User.Rows(0)
         Using MyMysqlConnection As MySqlConnection = MyConnection()
            Using Command As New MySqlCommand
               Try
                  MyMysqlConnection.Open()
                  Command.Connection = MyMysqlConnection
                  Command.CommandText = InsertCommandString
                  With Command
                     .Parameters.AddWithValue("@MeName", MyUserRow.Item("User_Name"))
                     .Parameters.AddWithValue("@MeText", Text)
                     .ExecuteNonQuery()
                  End With
                  MyMysqlConnection.Close()
                  Return True
               Catch ex As Exception
                  MyMysqlConnection.Close()
                  MySQLErrorMessageString = ex.Message
                  Return False
               End Try
            End Using
         End Using
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Fetches messages with an Me_Id greater than MeId, newest first, capped by the
   ''' MessagesInfoLimit setting. Example: MeId 10, limit 5, server ids up to 20 gives ids 20 down
   ''' to 16. Returns Nothing when offline or on failure.
   ''' </summary>
   Public Function GetMessagesTable(MeId As Int32) As DataTable
      Dim MyDatatable As New DataTable
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT Me_Id,Me_Date,Me_Name,Me_Text " &
                                      "FROM Messages " &
                                      "WHERE Me_Id>" & MeId.ToString & " " &
                                      "ORDER By Me_Id DESC LIMIT " & My.Settings.MessagesInfoLimit.ToString
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
               MyMysqlConnection.Open()
               MyDataAdapter.FillSchema(MyDatatable, SchemaType.Source)
               MyDataAdapter.Fill(MyDatatable)
               MyMysqlConnection.Close()
               MyDatatable.AcceptChanges()
            Catch ex As Exception
               MyMysqlConnection.Close()
               MyDatatable = Nothing
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         MyDatatable = Nothing
      End If
      Return MyDatatable
   End Function

   ''' <summary>
   ''' Fetches the newest Limit UserData records, highest Ud_Id first. Returns Nothing when offline
   ''' or on failure.
   ''' </summary>
   Public Function GetUserRecordsTable(Limit As Int16) As DataTable
      Dim MyDatatable As New DataTable
      If AppIsOnline Then
         Dim MyMysqlConnection As MySqlConnection = MyConnection()
         Dim SelectString As String = "SELECT Ud_Id,Ud_Date,Ud_Organization,Ud_Name,Ud_Phone,Ud_EMail,Ud_AppVersion,Ud_State,Ud_AppDirectory,Ud_AppSize " &
                                      "FROM UserData " &
                                      "ORDER BY Ud_Id DESC LIMIT " & Limit.ToString
         Using MyDataAdapter As New MySqlDataAdapter
            Try
               MyDataAdapter.SelectCommand = New MySqlCommand(SelectString, MyMysqlConnection)
               MyDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
               MyMysqlConnection.Open()
               MyDataAdapter.FillSchema(MyDatatable, SchemaType.Source)
               MyDataAdapter.Fill(MyDatatable)
               MyMysqlConnection.Close()
               MyDatatable.AcceptChanges()
            Catch ex As Exception
               MyMysqlConnection.Close()
               MyDatatable = Nothing
               MySQLErrorMessageString = ex.Message
            End Try
         End Using
      Else
         MyDatatable = Nothing
      End If
      Return MyDatatable
   End Function

   ''' <summary>
   ''' Empties the whole server-side UserData table with TRUNCATE, not a row-by-row delete. Any
   ''' failure is recorded in MySQLErrorMessageString only.
   ''' </summary>
   Public Sub DeleteUserData()
      If AppIsOnline Then
         Dim DeleteCommandString As String = "TRUNCATE TABLE UserData"
         Using MyMysqlConnection As MySqlConnection = MyConnection()
            Using Command As New MySqlCommand(DeleteCommandString, MyMysqlConnection)
               Command.CommandType = CommandType.Text
               Try
                  MyMysqlConnection.Open()
                  Command.ExecuteNonQuery()
                  MyMysqlConnection.Close()
               Catch ex As Exception
                  MyMysqlConnection.Close()
                  MySQLErrorMessageString = ex.Message
               End Try
            End Using
         End Using
      End If
   End Sub

End Module
