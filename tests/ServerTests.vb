' Tests jobs 6 and 25 to 27 against a MariaDB test database through the program's own forms, and
' the merge routines of the online update directly. The UI tests build a fresh server database,
' start the main form and drive controls by name. Because work runs in the background, they pump
' messages until a condition holds. The merge tests set a temporary server table, call the
' matching update routine and check the row states left in the local data set.
Imports System.Reflection
Imports Wt3_Button

''' <summary>Jobs 6, 25, 26 and 27 against MariaDB, and the merge rules of the online update.</summary>
Public Class ServerTests

    ''' <summary>
    ''' Every online test starts the same way: a fresh server database, the program started with the
    ''' password "worktime", and the network flag set so the online paths run.
    ''' </summary>
    Private Shared Function StartOnline() As FrmMain
        CreateServerDatabase()
        Dim Main As FrmMain = StartProgram("worktime")
        Main.IsNetworkAvailable = True
        Return Main
    End Function

    ''' <summary>
    ''' Gives the local copy of a table in the program's data set, so the tests read what the
    ''' program will save.
    ''' </summary>
    Private Shared Function Local(name As String) As DataTable
        Return AppDataSet.Tables(name)
    End Function

    ''' <summary>
    ''' Waits at most 15 seconds and never fails on its own. A timeout just ends the loop, so each
    ''' caller asserts the awaited condition again afterwards.
    ''' </summary>
    Private Shared Sub PumpUntil(done As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(15)
        Do Until done() OrElse Now > Until
            Pump()
        Loop
    End Sub

    ''' <summary>Answers the next message box with OK, and the one after it too when asked.</summary>
    Private Shared Sub AnswerOK(Optional count As Integer = 1)
        ' The handler must be registered before the click that opens the box, because the box is
        ' modal. With count 2, the first box sets OK and registers the handler again with count 1,
        ' which answers the second box and stops.
        WhenShown("MessageBoxForm", Sub(F)
                                        F.DialogResult = DialogResult.OK
                                        If count > 1 Then AnswerOK(count - 1)
                                    End Sub)
    End Sub

    <Fact>
    Public Sub Job06_ConnectionTestShowsGreenOrRedIcon()
        CreateServerDatabase()
        Using Main As FrmMain = StartProgram()
            Dim Settings As UcSettings = Main.MySettings
            Dim Tip As ToolTip = Field(Of ToolTip)(Settings, "TtSettings")
            Dim Pic As PictureBox = Field(Of PictureBox)(Settings, "PicTest")
            Dim Link As LinkLabel = Field(Of LinkLabel)(Settings, "LklTest")
            ' Runs the same settings twice: first with the right password, which must give the
            ' success tooltip, then with a wrong one, which must show the server's "Access denied"
            ' text.
            For Each Password As String In {"worktime", "wrong"}
                Field(Of TextBox)(Settings, "TxtHost").Text = "127.0.0.1"
                Field(Of TextBox)(Settings, "TxtPort").Text = "3306"
                Field(Of NumericUpDown)(Settings, "NudTimeout").Value = 5
                Field(Of TextBox)(Settings, "TxtUserName").Text = "worktime"
                Field(Of TextBox)(Settings, "TxtPassword").Text = Password
                Field(Of TextBox)(Settings, "TxtDatabaseName").Text = TestDatabase
                Click(Settings, "WtbDatabaseSettingAccept")
                Assert.True(Link.Enabled)
                ' A LinkLabel has no public way to click a link, so the protected OnLinkClicked is
                ' called through reflection with the label's first link.
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).
                    Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
                Assert.NotNull(Pic.Image)
                If Password = "worktime" Then
                    Assert.Equal(Worktime_3.My.Resources.Language.ToolTip_ServerConnectionSuccessful, Tip.GetToolTip(Pic))
                Else
                    Assert.Contains("Access denied", Tip.GetToolTip(Pic))
                End If
            Next
            ' Accepting the settings must have stored the database name in the application
            ' settings.
            Assert.Equal(TestDatabase, Worktime_3.My.Settings.DB_DatabaseName)
        End Using
    End Sub

    <Fact>
    Public Sub Job25_PickUpOnlineMergesServerDataAndSendsUserData()
        Using Main As FrmMain = StartOnline()
            ' Three holidays are inserted, two with state 0 and one with state 1, plus two expense
            ' rates. A local holiday that is not on the server is also added, so the merge must
            ' add, replace and delete.
            ServerScalar("INSERT INTO PubHoliday VALUES (0,'2030-01-01','Neujahr'),(0,'2030-12-25','Weihnachten'),(1,'2030-08-15','Mariä Himmelfahrt');" &
                         "INSERT INTO Expenses VALUES (1,'Deutschland','EUR',14.00,28.00),(2,'Schweiz','CHF',43.50,64.00)")
            Local("PubHoliday").Rows.Add(#2029-05-01#, "Old")
            Click(Main.MyPublicHolidays, "WtbPickUpOnline")
            Dim Status As ToolStripStatusLabel = Field(Of ToolStripStatusLabel)(Main, "TsslLastUpdate")
            ' The status label turns green once the update has finished.
            PumpUntil(Function() Status.ForeColor = Color.Green)

            Assert.Equal(Color.Green, Status.ForeColor)
            ' Only the two state-0 dates are expected, so both the state-1 row and the old local
            ' row must be gone.
            Assert.Equal({#2030-01-01#, #2030-12-25#}, Local("PubHoliday").Select("", "Ph_Date").Select(Function(R) CDate(R("Ph_Date"))))
            Assert.Equal(43.5F, CSng(Local("ExpenseRates").Rows.Find(2)("Ex_Hrs08")))
            ' No flat rates are inserted here, so these three values come from the database the
            ' test starts with.
            Assert.Equal({-0.2F, 0.3F, -0.4F}, Local("FlatRate").Select("", "Fr_Id").Select(Function(R) CSng(R("Fr_Value"))))
            Assert.Equal("User Name", ServerScalar("SELECT Ud_Name FROM UserData"))
            ' The merged holidays must also have been written to the data set file on disk.
            Assert.Contains("Weihnachten", File.ReadAllText(GetAppDatasetFile()))
        End Using
    End Sub

    <Fact>
    Public Sub Job26_InfoCenterReadsAndSendsMessages()
        Using Main As FrmMain = StartOnline()
            ServerScalar("INSERT INTO Messages (Me_Name,Me_Text) VALUES ('Admin','Welcome')")
            Click(Field(Of UcNavigation)(Main, "MyNavigation"), "WtbInformationCenter")
            Dim Info As UcInfoCenter = Main.MyInfoCenter
            Dim Messages As FlowLayoutPanel = Field(Of FlowLayoutPanel)(Info, "FlpMessages")
            ' Waits until the first poll has shown the one server message.
            PumpUntil(Function() Messages.Controls.Count = 1)
            Assert.Equal("Welcome", CType(Messages.Controls(0), InfoMessage).MessageText)

            Dim Text As TextBox = Field(Of TextBox)(Info, "TxtMessage")
            Text.Text = "Hello server"
            Click(Info, "WtbMessageSend")
            ' The text box is cleared once sending has finished, which is the signal to check the
            ' server.
            PumpUntil(Function() Text.TextLength = 0)
            Assert.Equal("User Name", ServerScalar("SELECT Me_Name FROM Messages WHERE Me_Text='Hello server'"))

            ' The next poll shows the sent message below the first one.
            Field(Of Timer)(Info, "TmrRecallMessages").Interval = 100
            ' A short timer interval makes the next poll come quickly instead of waiting for the
            ' normal period.
            PumpUntil(Function() Messages.Controls.Count = 2)
            Assert.Equal("Hello server", CType(Messages.Controls(1), InfoMessage).MessageText)

            ' A send that fails leaves the button ready for another try.
            Worktime_3.My.Settings.DB_DatabaseName = "missing"
            Text.Text = "Again"
            Dim Send As Control = Field(Of Control)(Info, "WtbMessageSend")
            Click(Info, "WtbMessageSend")
            ' After the failure the button must be enabled again and the text kept for another
            ' try.
            PumpUntil(Function() Send.Enabled)
            Assert.True(Send.Enabled)
            Assert.Equal("Again", Text.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job27_AdministrationEditsEachGroupOnTheServer()
        Using Main As FrmMain = StartOnline()
            ServerScalar("INSERT INTO PubHoliday VALUES (1,'2030-01-01','Neujahr');" &
                         "INSERT INTO Expenses VALUES (1,'Deutschland','EUR',14.00,28.00);" &
                         "INSERT INTO UserData (Ud_Organization,Ud_State,Ud_Name,Ud_AppVersion) VALUES ('Org',2,'Erika','3.0.0.0')")
            ' The password dialog opens modally from the key press below, so its answer is
            ' registered first.
            WhenShown("FrmPassword", Sub(F)
                                         Field(Of TextBox)(F, "TxtPassword").Text = Worktime_3.My.Settings.PassLock
                                         Field(Of Button)(F, "WtbOK").PerformClick()
                                     End Sub)
            ' Ctrl+Alt+Shift+A is sent through the form's protected OnKeyDown, which must open the
            ' administration page after the password is given.
            GetType(Form).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).
                Invoke(Main, {New KeyEventArgs(Keys.A Or Keys.Control Or Keys.Alt Or Keys.Shift)})
            Dim Admin As UcAdministration = Main.MyAdministration
            Assert.Same(Admin, Field(Of Panel)(Main, "PanDisplay").Controls(0))

            ' User records: list (bound columns, state name), then delete all.
            Click(Admin, "WtbGetUserRecords")
            Dim Users As DataGridView = Field(Of DataGridView)(Admin, "DgvUserRecords")
            ' Pumps messages so the grid is filled before its cells are read.
            Pump(300)
            Assert.Equal("Erika", Users.Rows(0).Cells(4).Value)
            ' The user record has state 2, and the grid must show it by name as "Berlin", not as
            ' the number.
            Assert.Equal("Berlin", Users.Rows(0).Cells(5).FormattedValue)
            ' Deleting the user records asks twice, so both boxes are answered with OK.
            AnswerOK(2)
            Click(Admin, "WtbDeleteUserRecords")
            Assert.Equal(0L, ServerScalar("SELECT COUNT(*) FROM UserData"))

            ' Public holidays: Get shows those of the chosen state 0 (none); then state 1 gets a new
            ' one and a changed name.
            Click(Admin, "WtbGetPublicHolidays")
            Dim Holidays As DataGridView = Field(Of DataGridView)(Admin, "DgvPublicHolidays")
            ' Checks both the visible rows (not the grid's new-row line) and the count label. Both
            ' must be 0 for state 0, since the only server holiday has state 1.
            Assert.Equal({0, 0}, {Holidays.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow), CInt(Field(Of Label)(Admin, "LabPublicHolidaysCount").Text)})
            Field(Of ComboBox)(Admin, "CmbState").SelectedIndex = 1
            ' After state 1 is chosen, the grid holds the Neujahr row, and its name cell is
            ' changed.
            Holidays.Rows(0).Cells(2).Value = "New Year"
            Click(Admin, "ButNewPublicHoliday")
            ' Commits the grid edit so the new row becomes the current one before its name is set.
            Holidays.EndEdit()
            Holidays.CurrentRow.Cells(2).Value = "Test day"
            AnswerOK()
            Click(Admin, "ButUpdatePublicHoliday")
            Assert.Equal("New Year", ServerScalar("SELECT Ph_Name FROM PubHoliday WHERE Ph_Date='2030-01-01'"))
            ' A new holiday row gets today's date, so the query looks it up with today's date in
            ' yyyy-MM-dd form.
            Assert.Equal("Test day", ServerScalar("SELECT Ph_Name FROM PubHoliday WHERE Ph_State=1 AND Ph_Date='" & Now.ToString("yyyy-MM-dd") & "'"))

            ' Expense rates: a new one, a changed DECIMAL rate, and the Excel export.
            Click(Admin, "WtbGetExpenseRates")
            Dim Rates As DataGridView = Field(Of DataGridView)(Admin, "DgvExpenseRates")
            ' Cell 4 is the 24-hour rate, read back as DECIMAL from the server.
            Rates.Rows(0).Cells(4).Value = 29.5D
            Click(Admin, "ButNewExpenseRate")
            ' The new rate row must be the second real row. It gets Ex_Id 2, which the later query
            ' uses.
            Assert.Equal(2, Rates.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            Rates.EndEdit()
            Rates.CurrentRow.Cells(1).Value = "Italien"
            AnswerOK()
            Click(Admin, "ButUpdateExpenseRate")
            Assert.Equal(29.5D, CDec(ServerScalar("SELECT Ex_Hrs24 FROM Expenses WHERE Ex_Id=1")))
            Assert.Equal("Italien", ServerScalar("SELECT Ex_Country FROM Expenses WHERE Ex_Id=2"))
            Click(Admin, "ButExcelExpenseRates")
            ' The export writes a CSV named after the page's language resource into the temp
            ' folder.
            Dim Csv As String = File.ReadAllText(Path.Combine(Path.GetTempPath(), Worktime_3.My.Resources.Language.App_ExpenseRatesAdministration & ".csv"))
            Assert.Contains("2,Italien,EUR", Csv)

            ' Flat rates.
            Click(Admin, "WtbGetData")
            Dim Breakfast As NumericUpDown = Field(Of NumericUpDown)(Admin, "NudBreakfast")
            ' The flat rate with Fr_Id 1 starts at -0.2, the breakfast value.
            Assert.Equal(-0.2D, Breakfast.Value)
            Breakfast.Value = -0.25D
            AnswerOK()
            Click(Admin, "ButUpdateData")
            Assert.Equal(-0.25D, CDec(ServerScalar("SELECT Fr_Value FROM FlatRate WHERE Fr_Id=1")))
        End Using
    End Sub

    ' The merge rules: Nothing keeps the local rows, a filled table adds, changes and deletes, an
    ' empty table deletes all. Server tables come with their key, as FillSchema gives them.
    Private Shared Function ServerTable(key As String, ParamArray columns() As Object) As DataTable
        ' Columns come as name/type pairs. For example ("Ph_Date", Date, "Ph_Name", String) makes
        ' two columns, so an odd count would index past the end.
        Dim Table As New DataTable
        For I As Integer = 0 To columns.Length - 1 Step 2
            Table.Columns.Add(CStr(columns(I)), CType(columns(I + 1), Type))
        Next
        Table.PrimaryKey = {Table.Columns(key)}
        Return Table
    End Function

    <Fact>
    Public Sub UpdatePublicHolidayTable_MergesServerHolidays()
        ResetProgram()
        Local("PubHoliday").Rows.Add(#2030-01-01#, "Neujahr")
        Dim May As DataRow = Local("PubHoliday").Rows.Add(#2030-05-01#, "Maifeiertag")
        ' Accepting changes makes the rows Unchanged. Deleting them then marks them Deleted
        ' instead of removing them, so the state check below works.
        AppDataSet.AcceptChanges()
        ' TmpPubHoliday is Nothing here, so the local rows must stay.
        UpdatePublicHolidayTable()
        Assert.Equal(2, Local("PubHoliday").Rows.Count)

        TmpPubHoliday = ServerTable("Ph_Date", "Ph_Date", GetType(Date), "Ph_Name", GetType(String))
        TmpPubHoliday.Rows.Add(#2030-01-01#, "New Year")
        TmpPubHoliday.Rows.Add(#2030-12-25#, "Christmas")
        UpdatePublicHolidayTable()
        ' The merge clears the temporary table once it has been used.
        Assert.Null(TmpPubHoliday)
        Assert.Equal("New Year", Local("PubHoliday").Rows.Find(#2030-01-01#)("Ph_Name"))
        Assert.Equal("Christmas", Local("PubHoliday").Rows.Find(#2030-12-25#)("Ph_Name"))
        ' Rows.Count still counts Deleted rows, so a row missing on the server is checked by its
        ' state.
        Assert.Equal(DataRowState.Deleted, May.RowState)

        TmpPubHoliday = ServerTable("Ph_Date", "Ph_Date", GetType(Date), "Ph_Name", GetType(String))
        UpdatePublicHolidayTable()
        ' An empty server table deletes every row. Select() skips Deleted rows, so it returns
        ' none.
        Assert.Empty(Local("PubHoliday").Select())
    End Sub

    <Fact>
    Public Sub UpdateExpenseRatesTable_MergesServerRates()
        ResetProgram()
        Dim Home As DataRow = Local("ExpenseRates").Rows.Add(1, "Deutschland", "EUR", 14.0F, 28.0F, 10.0F, True)
        Dim France As DataRow = Local("ExpenseRates").Rows.Add(2, "Frankreich", "EUR", 36.0F, 53.0F, 0F, False)
        AppDataSet.AcceptChanges()
        UpdateExpenseRatesTable()
        Assert.Equal(2, Local("ExpenseRates").Rows.Count)

        TmpExpenseRate = ServerTable("Ex_Id", "Ex_Id", GetType(Short), "Ex_Country", GetType(String), "Ex_Currency", GetType(String),
                                     "Ex_Hrs08", GetType(Decimal), "Ex_Hrs24", GetType(Decimal))
        TmpExpenseRate.Rows.Add(1, "Deutschland", "EUR", 14D, 28D)
        ' A DBNull currency must be accepted by the merge.
        TmpExpenseRate.Rows.Add(3, "Schweiz", DBNull.Value, 43.5D, 64D)
        UpdateExpenseRatesTable()
        ' The server values match the local row, so the row stays Unchanged.
        Assert.Equal(DataRowState.Unchanged, Home.RowState)
        ' Ex_Extra and Ex_MyHome exist only locally and must keep their values.
        Assert.Equal({10.0F, True}, {Home("Ex_Extra"), Home("Ex_MyHome")})
        ' The server sends Decimal and the local column holds Single, so 43.5 is compared as
        ' Single.
        Assert.Equal(43.5F, CSng(Local("ExpenseRates").Rows.Find(3)("Ex_Hrs08")))
        Assert.Equal(DataRowState.Deleted, France.RowState)

        TmpExpenseRate = ServerTable("Ex_Id", "Ex_Id", GetType(Short), "Ex_Country", GetType(String), "Ex_Currency", GetType(String),
                                     "Ex_Hrs08", GetType(Decimal), "Ex_Hrs24", GetType(Decimal))
        UpdateExpenseRatesTable()
        Assert.Null(TmpExpenseRate)
        Assert.Empty(Local("ExpenseRates").Select())
    End Sub

    <Fact>
    Public Sub UpdateFlatRateTable_MergesServerRatesAndStampsTheUpdate()
        ResetProgram()
        Local("FlatRate").Rows.Add(1, "Breakfast", -0.2F)
        Dim Old As DataRow = Local("FlatRate").Rows.Add(9, "Old", 1.0F)
        AppDataSet.AcceptChanges()
        Dim Before As Date = Worktime_3.My.Settings.DB_LastUpdate
        UpdateFlatRateTable()
        Assert.Equal(2, Local("FlatRate").Rows.Count)
        ' Without server data, the last-update time must not move.
        Assert.Equal(Before, Worktime_3.My.Settings.DB_LastUpdate)

        TmpFlatRate = ServerTable("Fr_Id", "Fr_Id", GetType(Short), "Fr_Name", GetType(String), "Fr_Value", GetType(Decimal))
        TmpFlatRate.Rows.Add(1, "Breakfast", -0.25D)
        TmpFlatRate.Rows.Add(2, "Kilometre", 0.3D)
        UpdateFlatRateTable()
        Assert.Equal({-0.25F, 0.3F}, Local("FlatRate").Select("", "Fr_Id").Select(Function(R) CSng(R("Fr_Value"))))
        Assert.Equal(DataRowState.Deleted, Old.RowState)
        ' A merge with server data must set a newer last-update time.
        Assert.True(Worktime_3.My.Settings.DB_LastUpdate > Before)

        TmpFlatRate = ServerTable("Fr_Id", "Fr_Id", GetType(Short), "Fr_Name", GetType(String), "Fr_Value", GetType(Decimal))
        UpdateFlatRateTable()
        ' As with the other tables, an empty server table removes every local flat rate and the
        ' temporary table is cleared.
        Assert.Null(TmpFlatRate)
        Assert.Empty(Local("FlatRate").Select())
    End Sub
End Class
