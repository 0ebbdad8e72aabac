' Exercises the program's frame: start-up with splash and main form, navigation by mouse and
' function keys, closing, the three settings panels, backup and restore, the delayed update check,
' and saving and loading the data file. Tests start through ResetProgram or StartProgram,
' optionally with a database password. They reach private controls with Field and call protected
' handlers by reflection (Press, RaiseClick, RaiseTick) where no public trigger exists. What a
' later start would see is read from user.config through SavedSetting and from the data file,
' often after closing the main form and building a new one from TestApplication. Modal windows,
' including the DialogForm behind file and folder dialogs, are answered by WhenShown callbacks
' registered before the action that shows them.
Imports System.Reflection

''' <summary>Jobs 1 to 7, 28 and 29: start, navigation, exit, settings, backup, update check.</summary>
Public Class FrameTests
    <Fact>
    Public Sub Job01_StartShowsSplashThenMainWindowOnTheStartView()
        ' Without a password the main form opens on the settings view, and the record count in the
        ' status bar ends in ": 0".
        ResetProgram()
        Dim App As New TestApplication()
        Using Splash As Form = App.CreateSplashScreen()
            Splash.Show()
            Pump()
            Assert.IsType(Of SplWorktime)(Splash)
            Assert.StartsWith("Version: ", Field(Of Label)(Splash, "LabVersion").Text)
            ' The splash must have filled its {0} placeholder with the SQL version.
            Assert.DoesNotContain("{0}", Field(Of Label)(Splash, "LabSqlVersion").Text)
            Assert.Contains(Worktime_3.My.Settings.BT_Mobile, Field(Of Label)(Splash, "LabMobile").Text)
        End Using

        Using Main As FrmMain = App.CreateMainForm()
            Main.Show()
            Pump()
            Dim Menu As UcMenu = Field(Of UcMenu)(Main, "MyMenu")
            Assert.Equal(Worktime_3.My.Resources.Menu_Settings, Menu.Text)
            ' The first control of PanDisplay is the view in front.
            Assert.Same(Main.MySettings, Field(Of Panel)(Main, "PanDisplay").Controls(0))
            Assert.Contains("PDF", Field(Of ToolStripStatusLabel)(Main, "TsslCurrentPrinter").Text)
            Assert.EndsWith(": 0", Field(Of ToolStripStatusLabel)(Main, "TsslWtRecords").Text)
        End Using

        ' With a DB password the start view follows App_Start: 0 worktime, 1 expense recording.
        For Each Start As Integer In {0, 1}
            ' Each case resets again, so the App_Start set below is the only difference between
            ' the two starts.
            ResetProgram("worktime")
            Worktime_3.My.Settings.App_Start = Start
            Using Main As FrmMain = New TestApplication().CreateMainForm()
                Main.Show()
                Pump()
                Dim Front As Control = Field(Of Panel)(Main, "PanDisplay").Controls(0)
                If Start = 0 Then Assert.Same(Main.MyWorktime, Front) Else Assert.Same(Main.MyExpenses, Front)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Job02_MenuBarAndF1SlideTheNavigationItsButtonsAndKeysOpenTheViews()
        Using Main As FrmMain = StartProgram("worktime")
            Dim Nav As UcNavigation = Field(Of UcNavigation)(Main, "MyNavigation")
            Dim Menu As UcMenu = Field(Of UcMenu)(Main, "MyMenu")
            ' ButMenu slides the navigation in to Left = 1; choosing a view slides it out again
            ' past the left edge (Right <= 0).
            Field(Of Button)(Menu, "ButMenu").PerformClick()
            Assert.True(Nav.IsOpen)
            Assert.Equal(1, Nav.Left)
            Field(Of Button)(Nav, "WtbExpenseRates").PerformClick()
            Assert.False(Nav.IsOpen)
            Assert.True(Nav.Right <= 0)
            Assert.Same(Main.MyExpenseRates, FrontView(Main))
            Assert.Equal(Worktime_3.My.Resources.Menu_ExpenseRates, Menu.Text)

            ' F1 opens the navigation, and a view key closes it and shows its view: F3 expenses,
            ' F2 worktime, F9 settings. F4 opens the backup dialog modally, so it is answered and
            ' closed from WhenShown.
            Press(Main, Keys.F1)
            Assert.True(Nav.IsOpen)
            Press(Main, Keys.F3)
            Assert.False(Nav.IsOpen)
            Assert.Same(Main.MyExpenses, FrontView(Main))
            Press(Main, Keys.F2)
            Assert.Same(Main.MyWorktime, FrontView(Main))
            Press(Main, Keys.F9)
            Assert.Same(Main.MySettings, FrontView(Main))
            Assert.Equal(Worktime_3.My.Resources.Menu_Settings, Menu.Text)
            Dim Shown As Form = Nothing
            WhenShown("FrmDataBackup", Sub(D)
                                           Shown = D
                                           D.Close()
                                       End Sub)
            Press(Main, Keys.F4)
            Assert.IsType(Of FrmDataBackup)(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Job03_ExitSavesDataFileWindowPlaceAndSettingsForTheNextStart()
        ResetProgram()
        Worktime_3.My.Settings.CallSettingUpgrade = True
        Dim Main As FrmMain = New TestApplication().CreateMainForm()
        Main.Show()
        ' App_Start, place and size are changed after Show, so only the close can have written
        ' them to user.config.
        Worktime_3.My.Settings.App_Start = 1
        Main.Location = New Point(120, 90)
        Main.Size = New Size(1000, 760)
        ' The name is changed in memory only; closing must save the data file for the reload below
        ' to find it.
        UserRow(AppDataSet)("User_Name") = "Closing User"
        Main.Close()
        Pump()
        ' IsDisposed shows that the form really closed instead of cancelling.
        Assert.True(Main.IsDisposed)

        ' Location and Size are saved in their text forms, e.g. Point(120, 90) as "120, 90".
        Assert.Equal({"120, 90", "1000, 760", "Normal", "1"},
                     {"FrmMain_Location", "FrmMain_Size", "FrmMain_WindowState", "App_Start"}.Select(AddressOf SavedSetting))
        ' Settings still on their defaults must come back as such, not as empty values.
        Assert.Equal("SkyBlue", If(SavedSetting("DayTypColor00"), "SkyBlue"))
        ' If(..., default) accepts a setting that is either missing from user.config or saved with
        ' its default value, and rejects an empty or different one.
        Assert.Equal("03/19/1960 00:30:00", If(SavedSetting("DB_LastUpdate"), "03/19/1960 00:30:00"))
        ' Clearing and reloading proves that the user name came from the saved file.
        AppDataSet.Clear()
        LoadAppDataset()
        Assert.Equal("Closing User", UserRow(AppDataSet)("User_Name"))
    End Sub

    <Fact>
    Public Sub Job04_ProgramSettingsAcceptStoresThemAndSetsThePrinter()
        Using Main As FrmMain = StartProgram()
            Dim View As UcSettings = Main.MySettings
            ' Language index 2, start view 1 (expense recording, as in Job01), the PDF printer, 3
            ' copies and Excel form 1.
            Field(Of ComboBox)(View, "CmbLanguage").SelectedIndex = 2
            Field(Of ComboBox)(View, "CmbStart").SelectedIndex = 1
            Field(Of ComboBox)(View, "CmbPrinter").SelectedItem = "PDF"
            Field(Of NumericUpDown)(View, "NudCopys").Value = 3
            Field(Of ComboBox)(View, "CmbExpExcelForm").SelectedIndex = 1
            Field(Of Button)(View, "WtbProgramSettingsAccept").PerformClick()

            Assert.Equal(2, Worktime_3.My.Settings.App_Language)
            Assert.Equal(1, Worktime_3.My.Settings.App_Start)
            Assert.Equal("PDF", Worktime_3.My.Settings.App_PrinterName)
            Assert.Equal(3S, Worktime_3.My.Settings.App_PrinterCopys)
            Assert.Equal(1, Worktime_3.My.Settings.Expenses_ExcelFormular)
            ' Accepting also applies the copies to the shared AppPrinterSetting, not only to the
            ' settings.
            Assert.Equal(3S, AppPrinterSetting.Copies)
            Assert.EndsWith(": PDF", Field(Of ToolStripStatusLabel)(Main, "TsslCurrentPrinter").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job05_PersonalSettingsAcceptWritesTheUserRowAndTheDataFile()
        Using Main As FrmMain = StartProgram()
            Dim View As UcSettings = Main.MySettings
            ' A holiday under the current state, to show that changing CmbState below removes it.
            AddHoliday(New Date(2026, 1, 6), "Epiphany")
            ' The blanks around the text are expected to be trimmed when it is stored.
            Field(Of TextBox)(View, "TxtOrganization").Text = " Test Org "
            Field(Of ComboBox)(View, "CmbState").SelectedIndex = 1
            Field(Of TextBox)(View, "TxtPersonnelNumber").Text = "P-4711"
            Field(Of TextBox)(View, "TxtName").Text = "Erika Muster"
            Field(Of TextBox)(View, "TxtPhone").Text = "089-123456"
            Field(Of TextBox)(View, "TxtEMail").Text = "erika@test.example"
            Field(Of TextBox)(View, "TxtLicensePlate").Text = "M-EM 42"
            Field(Of ClTimebox)(View, "TbWorktimeStart").TextTime = "0800"
            Field(Of ClTimebox)(View, "TbWorktimeEnd").TextTime = "1700"
            Field(Of ClTimebox)(View, "TbWorktimeStartFriday").TextTime = "0700"
            Field(Of ClTimebox)(View, "TbWorktimeEndFriday").TextTime = "1300"
            Field(Of NumericUpDown)(View, "NudBreakTime").Value = 0.5D
            Field(Of NumericUpDown)(View, "NudAnnualLeave").Value = 28
            Field(Of NumericUpDown)(View, "NudCorrectionValue").Value = -2
            Field(Of Button)(View, "WtbPersonalSettingAccept").PerformClick()

            ' The data file is read into a fresh DsWorktime so the check covers what was written,
            ' not only memory; IgnoreSchema reads it against DsWorktime's own schema.
            Dim Saved As New DsWorktime
            Saved.ReadXml(GetAppDatasetFile(), XmlReadMode.IgnoreSchema)
            For Each Row As DataRow In {UserRow(AppDataSet), UserRow(Saved)}
                ' Values are compared as invariant strings, so 0.5 and -2 do not depend on the
                ' machine's decimal separator; CmbState index 1 is stored as "1".
                Assert.Equal({"Test Org", "1", "P-4711", "Erika Muster", "089-123456", "erika@test.example", "M-EM 42",
                              "0800", "1700", "0700", "1300", "0.5", "28", "-2"},
                             {"User_Organization", "User_State", "User_PersonnelNumber", "User_Name", "User_Phone", "User_EMail",
                              "User_LicensePlate", "User_WorkStart", "User_WorkEnd", "User_WorkStartF", "User_WorkEndF",
                              "User_BreakTime", "User_AnnualLeave", "User_CorrectionValue"}.Select(Function(C) Convert.ToString(Row(C), Globalization.CultureInfo.InvariantCulture)))
            Next
            ' A new federal state drops the holidays of the old one.
            Assert.Equal(0, Saved.Tables("PubHoliday").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Job06_DatabaseSettingsAcceptStoresTheConnection()
        Using Main As FrmMain = StartProgram()
            Dim View As UcSettings = Main.MySettings
            ' The host is expected trimmed; port and timeout are compared as text through
            ' ToString.
            Field(Of TextBox)(View, "TxtHost").Text = " db.local "
            Field(Of TextBox)(View, "TxtPort").Text = "3307"
            Field(Of NumericUpDown)(View, "NudTimeout").Value = 9
            Field(Of TextBox)(View, "TxtUserName").Text = "clerk"
            Field(Of TextBox)(View, "TxtPassword").Text = "secret"
            Field(Of TextBox)(View, "TxtDatabaseName").Text = "wt3"
            Field(Of Button)(View, "WtbDatabaseSettingAccept").PerformClick()

            Assert.Equal({"db.local", "3307", "9", "clerk", "secret", "wt3"},
                         {Worktime_3.My.Settings.DB_Host, Worktime_3.My.Settings.DB_Port.ToString, Worktime_3.My.Settings.DB_Timeout.ToString,
                          Worktime_3.My.Settings.DB_UserName, Worktime_3.My.Settings.DB_Password, Worktime_3.My.Settings.DB_DatabaseName})
            Assert.True(Field(Of LinkLabel)(View, "LklTest").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Job07_ResetSettingsTakesEffectAtTheNextStart()
        Dim Main As FrmMain = StartProgram("worktime")
        Worktime_3.My.Settings.App_Start = 1
        Worktime_3.My.Settings.App_PrinterCopys = 4
        ' The reset asks for confirmation, and OK is prepared before the link is raised.
        WhenShown("MessageBoxForm", Sub(Box) Box.DialogResult = DialogResult.OK)
        ' The link is raised through OnClick, its Click event, not through LinkClicked.
        RaiseClick(Field(Of LinkLabel)(Main.MySettings, "LklAppReset"))
        Assert.False(Field(Of Button)(Main.MySettings, "WtbProgramSettingsAccept").Enabled)
        ' The reset only marks the settings: App_Start keeps 1 until the next start, while the
        ' accept button stays disabled.
        Assert.Equal(1, Worktime_3.My.Settings.App_Start)
        Main.Close()
        Pump()
        ' Closing writes the reset mark to user.config.
        Assert.Equal("True", SavedSetting("App_ResetSettings"))

        Using Again As FrmMain = New TestApplication().CreateMainForm()
            Again.Show()
            Pump()
            ' At the next start the settings are back at their defaults: no reset mark, start view
            ' 0, one copy and no password, and without a password the settings view is in front.
            Assert.Equal({False, 0, 1S, ""}, {Worktime_3.My.Settings.App_ResetSettings, Worktime_3.My.Settings.App_Start,
                                              Worktime_3.My.Settings.App_PrinterCopys, Worktime_3.My.Settings.DB_Password})
            Assert.Same(Again.MySettings, FrontView(Again))
        End Using
    End Sub

    <Fact>
    Public Sub Job28_BackupIntoTheChosenFolderAndRestoreItAtTheNextStart()
        Dim Main As FrmMain = StartProgram()
        Main.IsNetworkAvailable = False
        ' Saving first makes the data file exist and match memory, so the backup can be compared
        ' with it as text.
        SaveAppDataset()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "wt3-backup-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        ' The expected backup name carries today's date as yyMMdd.
        Dim Backup As String = Path.Combine(Folder, "Worktime3_" & Now.ToString("yyMMdd") & ".xml")
        Dim Message As String = Nothing
        WhenShown("FrmDataBackup", Sub(D)
                                       ' WtbSearch shows the folder chooser as a DialogForm. Its
                                       ' callback, registered from inside the backup dialog's
                                       ' callback, sets the chosen path and closes it with OK.
                                       Dim Chooser As FolderBrowserDialog = Field(Of FolderBrowserDialog)(D, "FolderBrowserDialog1")
                                       WhenShown("DialogForm", Sub(F)
                                                                   Chooser.SelectedPath = Folder
                                                                   F.DialogResult = DialogResult.OK
                                                               End Sub)
                                       Field(Of Button)(D, "WtbSearch").PerformClick()
                                       ' Registered before WtbCreate, so the success message is
                                       ' read and then closed.
                                       WhenShown("MessageBoxForm", Sub(Box)
                                                                       Message = Field(Of String)(Box, "msgbox_text")
                                                                       Box.DialogResult = DialogResult.OK
                                                                   End Sub)
                                       Field(Of Button)(D, "WtbCreate").PerformClick()
                                       D.Close()
                                   End Sub)
        Press(Main, Keys.F4)
        Assert.Equal(Worktime_3.My.Resources.Msg_BackupSuccessfully, Message)
        ' The chosen folder is stored with a trailing backslash.
        Assert.Equal(Folder & "\", Worktime_3.My.Settings.StoragePath)
        Assert.Equal(File.ReadAllText(GetAppDatasetFile()), File.ReadAllText(Backup))

        ' The file is changed after the backup, and memory is changed again without saving, so a
        ' working restore leaves neither name behind.
        UserRow(AppDataSet)("User_Name") = "After Backup"
        SaveAppDataset()
        UserRow(AppDataSet)("User_Name") = "Not Saved"
        Restore(Main, Backup)
        ' The main form closed through its own Closed handler, which saved the settings.
        Assert.True(Main.IsDisposed)
        Assert.Equal(Folder & "\", SavedSetting("StoragePath"))
        Assert.Equal(File.ReadAllText(Backup), File.ReadAllText(GetAppDatasetFile()))
        Directory.Delete(Folder, True)

        ' Choosing the data file itself keeps it.
        Main = StartProgram()
        Main.IsNetworkAvailable = False
        SaveAppDataset()
        ' The content before restoring the data file onto itself, to show that it stays unchanged.
        Dim Live As String = File.ReadAllText(GetAppDatasetFile())
        Restore(Main, GetAppDatasetFile())
        Assert.True(Main.IsDisposed)
        Assert.Equal(Live, File.ReadAllText(GetAppDatasetFile()))
    End Sub

    ''' <summary>Chooses a backup file in F4's restore dialog as a user does; the program then closes.</summary>
    Private Shared Sub Restore(main As FrmMain, chosen As String)
        ' The file name box of the file dialog is filled and its open button pressed, as a user
        ' would do, instead of setting FileName.
        WhenShown("FrmDataBackup", Sub(D)
                                       Dim Chooser As OpenFileDialog = Field(Of OpenFileDialog)(D, "OpenFileDialog1")
                                       WhenShown("DialogForm", Sub(F)
                                                                   FileDialogPart(Of ComboBox)(Chooser, "fileNameComboBox").Text = chosen
                                                                   FileDialogPart(Of Button)(Chooser, "openSaveButton").PerformClick()
                                                               End Sub)
                                       Field(Of Button)(D, "WtbSelection").PerformClick()
                                       D.Close()
                                   End Sub)
        ' F4 opens the backup dialog, and the restore closes the program; the longer pump gives
        ' the closing time to finish.
        Press(main, Keys.F4)
        Pump(200)
    End Sub

    <Fact>
    Public Sub Job29_UpdateTimerFiresOnceAfterStartAndChecksForANewerVersionOnline()
        Using Main As FrmMain = StartProgram()
            Dim Timer As Timer = Field(Of Timer)(Main, "TimOnlineUpdate")
            Assert.True(Timer.Enabled)
            ' 10000 ms: the check runs once, ten seconds after start.
            Assert.Equal(10000, Timer.Interval)
            File.WriteAllText(New Uri(Worktime_3.My.Settings.UpdateUrl).LocalPath, "<item><version>99.0.0.0</version></item>")
            Dim Told As String = Nothing
            WhenShown("MessageBoxForm", Sub(F)
                                            Told = CStr(F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F))
                                            F.DialogResult = DialogResult.OK
                                        End Sub)
            Main.IsNetworkAvailable = True
            ' RaiseTick calls OnTick directly, and the handler switches the timer off, so it fires
            ' only once.
            RaiseTick(Timer)
            Assert.False(Timer.Enabled)
            ' The check answers in the background, so its message is awaited for up to 10 seconds.
            Dim Until As Date = Now.AddSeconds(10)
            Do While Told Is Nothing AndAlso Now < Until
                Pump()
            Loop
            Assert.Contains("99.0.0.0", Told)

            ' Offline the tick checks nothing.
            Told = Nothing
            ' WhenShown returns its watching timer; disposing it at End Using stops the watch, so
            ' it cannot answer boxes shown afterwards.
            Using Watch As Timer = WhenShown("MessageBoxForm", Sub(F)
                                                                  Told = "shown"
                                                                  F.DialogResult = DialogResult.OK
                                                              End Sub)
                Main.IsNetworkAvailable = False
                RaiseTick(Timer)
                Pump(500)
            End Using
            Assert.Null(Told)
            ' Waits for the worker started by the first tick before the form is disposed.
            Do While Field(Of ComponentModel.BackgroundWorker)(Main, "BgwOnlindeUpdate").IsBusy
                Pump()
            Loop
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndLoadAppDatasetKeepOrSkipTheDataFile()
        ResetProgram()
        AddHoliday(New Date(2026, 5, 1), "Labour Day")
        ' With DatasetDoNotSave set, SaveAppDataset writes no file and leaves the changes pending.
        DatasetDoNotSave = True
        SaveAppDataset()
        Assert.False(File.Exists(GetAppDatasetFile()))
        Assert.True(AppDataSet.HasChanges)

        DatasetDoNotSave = False
        ' A real save writes the file and accepts the changes.
        SaveAppDataset()
        Assert.False(AppDataSet.HasChanges)
        Dim Written As String = File.ReadAllText(GetAppDatasetFile())
        Assert.Contains("Labour Day", Written)

        AppDataSet.Clear()
        ' Loading reads the file back with no pending changes and writes WorkTime3Copy.xml with
        ' the same content.
        LoadAppDataset()
        Assert.Equal("Labour Day", AppDataSet.Tables("PubHoliday").Rows.Cast(Of DataRow).Single()("Ph_Name"))
        Assert.False(AppDataSet.HasChanges)
        Assert.Equal(Written, File.ReadAllText(GetApplicationDataFolder() & "WorkTime3Copy.xml"))

        ' A broken file is reported, with the date of the last good copy, and nothing is loaded.
        File.WriteAllText(GetAppDatasetFile(), "<DsWorktime><PubHoliday>")
        AppDataSet.Clear()
        Dim Messages As New List(Of String)
        ' Each registration answers one box, so the handler registers itself again after the first
        ' message in order to answer the second.
        Dim Answer As Action(Of Form) = Sub(Box)
                                            Messages.Add(Field(Of String)(Box, "msgbox_text"))
                                            Box.DialogResult = DialogResult.OK
                                            If Messages.Count = 1 Then WhenShown("MessageBoxForm", Answer)
                                        End Sub
        WhenShown("MessageBoxForm", Answer)
        LoadAppDataset()
        Assert.Equal(2, Messages.Count)
        ' The second message carries today's date, the date of the copy written above.
        Assert.Contains(Now.ToShortDateString, Messages(1))
        Assert.Equal(0, AppDataSet.Tables("PubHoliday").Rows.Count)
        ' The broken file does not replace the last good copy.
        Assert.Equal(Written, File.ReadAllText(GetApplicationDataFolder() & "WorkTime3Copy.xml"))
    End Sub

    ''' <summary>The value of a user setting in the saved user.config (what the next start reads); Nothing if not saved.</summary>
    Private Shared Function SavedSetting(name As String) As String
        Dim Config As New Xml.XmlDocument
        ' Single expects exactly one user.config under the local application data folder; ?.
        ' returns Nothing when the setting was not saved.
        Config.Load(Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Single)
        Return Config.SelectSingleNode("//setting[@name='" & name & "']/value")?.InnerText.Trim
    End Function

    ''' <summary>A control of Mono's own file dialog, to answer it as a user does.</summary>
    Private Shared Function FileDialogPart(Of T)(dialog As FileDialog, name As String) As T
        Return CType(GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), T)
    End Function

    Private Shared Function UserRow(data As DataSet) As DataRow
        ' Rows.Find searches the primary key; the user row has key 1.
        Return data.Tables("User").Rows.Find(1)
    End Function

    Private Shared Sub AddHoliday(day As Date, name As String)
        Dim Row As DataRow = AppDataSet.Tables("PubHoliday").NewRow
        Row("Ph_Date") = day
        Row("Ph_Name") = name
        AppDataSet.Tables("PubHoliday").Rows.Add(Row)
    End Sub

    Private Shared Function FrontView(main As FrmMain) As Control
        Return Field(Of Panel)(main, "PanDisplay").Controls(0)
    End Function

    ''' <summary>Sends a key to the main form as a user's key press reaches it (KeyPreview).</summary>
    Private Shared Sub Press(main As Form, key As Keys)
        ' OnKeyDown is protected, so it is called by reflection; the pump lets what the key
        ' started, such as a view change, happen before the caller checks.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {New KeyEventArgs(key)})
        Pump()
    End Sub

    Private Shared Sub RaiseClick(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
        Pump()
    End Sub

    Private Shared Sub RaiseTick(timer As Timer)
        ' Unlike Press and RaiseClick this does not pump; callers pump or wait themselves.
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(timer, {EventArgs.Empty})
    End Sub
End Class
