' Builds the main window of a work-time and expenses recorder. It hosts one docked view per area
' in PanDisplay and switches between them through a slide-out navigation panel, the menu button
' and function keys. A one-shot timer starts a background refresh of public holidays and expense
' rates from a server. The worker's results reach the UI-thread completion handler through the
' module-level temporaries tmpPubHoliday, tmpExpenseRate and tmpFlatRate. The constructor fixes
' culture and window geometry. Load opens the dataset and creates the views. Closed saves the
' dataset and settings and then exits the application.
Option Strict On

Imports System.ComponentModel
Imports System.Globalization
Imports System.Net
Imports System.Threading
Imports Worktime_3.ModApplication

Public Class FrmMain
	''' <summary>
	''' Definition of Module level variables
	''' </summary>
	Friend WithEvents MySettings As UcSettings
	''' <summary>
	''' Each view is created once in FrmMain_Load and later only brought to the front. MyInfoCenter
	''' and MyAdministration stay Nothing until first requested.
	''' </summary>
	Friend WithEvents MyWorktime As UcWorktime
	Friend WithEvents MyOvertimeAccount As UcOvertimeAccount
	Friend WithEvents MyPublicHolidays As UcPublicHolidays
	Friend WithEvents MyHolidaysList As UcHolidaysList
	Friend WithEvents MyWtAnalisis As UcWorktimeAnalysis
	Friend WithEvents MyExpenseRates As UcExpenseRates
	Friend WithEvents MyExpenses As UcExpenses
	Friend WithEvents MyExAnalysis As UcExpensesAnalysis
	Friend WithEvents MyInfoCenter As UcInfoCenter
	Friend WithEvents MyAdministration As UcAdministration
	''' <summary>
	''' Wraps the module-wide AppIsOnline flag, so other code sees the same value. Setting it also
	''' repaints the status-bar indicator in green or red.
	''' </summary>
	Public Property IsNetworkAvailable() As Boolean
		Get
			Return AppIsOnline
		End Get
		Set(value As Boolean)
			AppIsOnline = value

			If value Then
				TsslOnline.ForeColor = Color.Green
				TsslOnline.Text = "ONLINE"
				TsslOnline.Image = My.Resources.network_online_icon
				TsslOnline.ToolTipText = My.Resources.ToolTip_NetworkAvailable
			Else
				TsslOnline.ForeColor = Color.Red
				TsslOnline.Text = "OFFLINE"
				TsslOnline.Image = My.Resources.network_offline_icon
				TsslOnline.ToolTipText = My.Resources.ToolTip_NetworkNotAvailable
			End If
		End Set
	End Property

	''' <summary>
	''' The main form
	''' </summary>
	Public Sub New()
		' When CallSettingUpgrade is True, settings from a previous install are pulled forward.
		' The flag is then cleared, so the upgrade runs only once.
		If My.Settings.CallSettingUpgrade Then
			My.Settings.Upgrade()
			My.Settings.CallSettingUpgrade = False
		End If
		If My.Settings.App_ResetSettings Then My.Settings.Reset()

		'set culture by local language
		Dim NewCultureInfo As CultureInfo

		' App_Language 1 forces en-GB and 2 forces de-DE. Any other value follows the machine
		' culture, but only an exact "de-DE" gives German. For example, de-AT or fr-FR both end up
		' as en-GB.
		If My.Settings.App_Language.Equals(1) Then
			NewCultureInfo = CultureInfo.CreateSpecificCulture("en-GB")
		ElseIf My.Settings.App_Language.Equals(2) Then
			NewCultureInfo = CultureInfo.CreateSpecificCulture("de-DE")
		Else
			If Thread.CurrentThread.CurrentCulture.Name = "de-DE" Then
				NewCultureInfo = CultureInfo.CreateSpecificCulture("de-DE")
			Else
				NewCultureInfo = CultureInfo.CreateSpecificCulture("en-GB")
			End If
		End If

		' Both cultures are set before InitializeComponent, so resources loaded while the designer
		' code runs use the chosen UI culture.
		Thread.CurrentThread.CurrentCulture = NewCultureInfo
		Thread.CurrentThread.CurrentUICulture = NewCultureInfo

		' Dieser Aufruf ist für den Designer erforderlich.
		InitializeComponent()

		' Restores the geometry saved by FrmMain_Closed. Location and size are only written there
		' while the window is Normal.
		Location = My.Settings.FrmMain_Location
		Size = My.Settings.FrmMain_Size
		WindowState = My.Settings.FrmMain_WindowState

		' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
		IsNetworkAvailable = My.Computer.Network.IsAvailable
		Dim mytitle As String = My.Application.Info.Title & " -- " & My.Application.Info.Copyright _
								& " -- Version: " & My.Application.Info.Version.ToString
		Text = mytitle

		MyMenu.Text = My.Resources.Menu_Navigation
		MyMenu.ForeColor = SystemColors.HighlightText
		MyMenu.BackColor2 = Color.Lavender
	End Sub

	''' <summary>
	''' set the default values
	''' </summary>
	Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Each image's position in this array becomes its index in MyDayTypImageList, so
		' reordering the array changes which picture an index selects.
		MyDayTypImageList.Images.AddRange({My.Resources.publicHoliday48,
		                         My.Resources.saturday48,
		                         My.Resources.sunday48,
		                         My.Resources.ownholiday48,
		                         My.Resources.workday48,
		                         My.Resources.halfdayholiday48,
		                         My.Resources.onedayholiday48,
		                         My.Resources.specialleave48,
		                         My.Resources.sick48,
		                         My.Resources.reduceovertime48,
		                         My.Resources.short_timework48})

		' Parks the navigation panel exactly its own width left of the form, hidden until MoveOut
		' slides it in.
		MyNavigation.Left = MyNavigation.Width * -1
		MyNavigation.Top = MyMenu.Top

		' The dataset must be loaded before the record counts below and before the views are
		' created.
		LoadAppDataset()

		TsslLastUpdate.Text = My.Resources.App_LastUpdate & ": " & My.Settings.DB_LastUpdate.ToString
		TsslFileSize.Text = My.Resources.App_FileSize & ": " & Format(GetDataBaseSize(), "0 KB")
		TsslFileSize.ToolTipText = My.Resources.ToolTip_DatabaseSize
		TsslWtRecords.Text = My.Resources.App_WtRecords & ": " & AppDataSet.WorkTime.Count.ToString
		TsslWtRecords.ToolTipText = My.Resources.ToolTip_WtRecords
		TsslExRecords.Text = My.Resources.App_ExRecords & ": " & AppDataSet.Expenses.Count.ToString
		TsslExRecords.ToolTipText = My.Resources.ToolTip_ExRecords
		' Whatever printer name AppPrinterSetting holds before any change is kept as the fallback.
		' An empty saved name stores that fallback. A saved name whose printer no longer validates
		' is replaced by the fallback for this session only; the setting itself keeps the old
		' name.
		Dim AppDefaultPrinter As String = AppPrinterSetting.PrinterName
		If My.Settings.App_PrinterName = "" Then
			My.Settings.App_PrinterName = AppDefaultPrinter
		Else
			AppPrinterSetting.PrinterName = My.Settings.App_PrinterName
			If Not AppPrinterSetting.IsValid Then
				AppPrinterSetting.PrinterName = AppDefaultPrinter
			End If
		End If
		AppPrinterSetting.Copies = My.Settings.App_PrinterCopys
		' Printers that can print double-sided are set to one-sided output.
		If AppPrinterSetting.CanDuplex Then
			AppPrinterSetting.Duplex = Drawing.Printing.Duplex.Simplex
		End If

		TsslCurrentPrinter.Text = My.Resources.Stat_CurrentPrinter & ": " & AppPrinterSetting.PrinterName
		TsslCurrentPrinter.ToolTipText = My.Resources.ToolTip_CurrentlySelectedPrinter

		'create and initialize the display user control
		MyWorktime = New UcWorktime With {.Dock = DockStyle.Fill, .PrinterName = AppPrinterSetting.PrinterName}
		MySettings = New UcSettings With {.Dock = DockStyle.Fill}
		MyPublicHolidays = New UcPublicHolidays With {.Dock = DockStyle.Fill}
		MyHolidaysList = New UcHolidaysList With {.Dock = DockStyle.Fill}
		MyOvertimeAccount = New UcOvertimeAccount With {.Dock = DockStyle.Fill}
		MyWtAnalisis = New UcWorktimeAnalysis With {.Dock = DockStyle.Fill}
		MyExpenseRates = New UcExpenseRates With {.Dock = DockStyle.Fill}
		MyExpenses = New UcExpenses With {.Dock = DockStyle.Fill, .PrinterName = AppPrinterSetting.PrinterName}
		MyExAnalysis = New UcExpensesAnalysis With {.Dock = DockStyle.Fill}

		PanDisplay.Controls.AddRange(New Control() {MySettings, MyPublicHolidays,
				MyWorktime, MyHolidaysList, MyOvertimeAccount, MyWtAnalisis,
				MyExpenseRates, MyExpenses, MyExAnalysis})

		' Without a database password the user lands on Settings first. Otherwise App_Start 0
		' opens Worktime and any other value opens Expenses.
		If My.Settings.DB_Password.Length > 0 Then
			If My.Settings.App_Start = 0 Then
				MyMenu.Text = My.Resources.Menu_Worktime
				MyMenu.Image = My.Resources.worktime_icon
				MyWorktime.BringToFront()
			Else
				MyMenu.Text = My.Resources.Menu_ExpenseRecording
				MyMenu.Image = My.Resources.expenses_icon
				MyExpenses.BringToFront()
			End If
		Else
			MyMenu.Text = My.Resources.Menu_Settings
			MyMenu.Image = My.Resources.settings_icon
			MySettings.BringToFront()
		End If
	End Sub

	Private Sub FrmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		' Ctrl+Alt+Shift+A opens administration, and only while online. A wrong or cancelled
		' password leaves MyAdministration Nothing, so the next press asks again. Once created,
		' the control is reused without another prompt.
		If e.Alt AndAlso e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.A AndAlso AppIsOnline Then
			If MyAdministration Is Nothing Then
				Using FrmPasswd As New FrmPassword With {.InfoText = My.Resources.Msg_PasswordAdministrationArea}
					If FrmPasswd.ShowDialog = DialogResult.OK AndAlso FrmPasswd.Password = My.Settings.PassLock Then
						MyAdministration = New UcAdministration With {.Dock = DockStyle.Fill}
						PanDisplay.Controls.Add(MyAdministration)
						MyMenu.Text = My.Resources.Menu_Administration
						MyMenu.Image = My.Resources.settings_icon
						MyAdministration.BringToFront()
					End If
				End Using
			Else
				MyMenu.Text = My.Resources.Menu_Administration
				MyMenu.Image = My.Resources.settings_icon
				MyAdministration.BringToFront()
			End If
		ElseIf e.KeyCode = Keys.F1 Then
			' F1 toggles the navigation panel the same way MyMenu_Click does, sizing it to the
			' form height minus 200 before sliding it out.
			If Not MyNavigation.IsOpen Then
				Dim X1 As Integer = MyNavigation.Width * -1
				MyNavigation.Top = MyMenu.Top
				MyNavigation.Height = Me.Height - 200
				MyNavigation.BringToFront()
				MyNavigation.MoveOut()
			Else
				MyNavigation.MoveIn()
			End If
		ElseIf e.KeyCode = Keys.F2 Then
			If MyNavigation.IsOpen Then MyNavigation.MoveIn()
			MyMenu.Text = My.Resources.Menu_Worktime
			MyMenu.Image = My.Resources.worktime_icon
			MyWorktime.BringToFront()
		ElseIf e.KeyCode = Keys.F3 Then
			If MyNavigation.IsOpen Then MyNavigation.MoveIn()
			MyMenu.Text = My.Resources.Menu_ExpenseRecording
			MyMenu.Image = My.Resources.expenses_icon
			MyExpenses.BringToFront()
		ElseIf e.KeyCode = Keys.F4 Then
			If MyNavigation.IsOpen Then MyNavigation.MoveIn()
			Using FrmDbBackup As New FrmDataBackup
				FrmDbBackup.ShowDialog()
			End Using
		ElseIf e.KeyCode = Keys.F9 Then
			If MyNavigation.IsOpen Then MyNavigation.MoveIn()
			MyMenu.Text = My.Resources.Menu_Settings
			MyMenu.Image = My.Resources.settings_icon
			MySettings.BringToFront()
		End If
	End Sub

	Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
		' Closing is refused while the online update runs, so the save in FrmMain_Closed cannot
		' overlap the worker's changes. The user has to close again once it finishes.
		e.Cancel = BgwOnlindeUpdate.IsBusy
	End Sub

	Private Sub FrmMain_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
		' Lets pending messages finish before the dataset is written.
		Application.DoEvents()

		SaveAppDataset()

		' A minimized window saves no state. Location and size are stored only in the Normal
		' state, so a maximized close keeps the last normal bounds.
		If WindowState = FormWindowState.Maximized Then
			My.Settings.FrmMain_WindowState = FormWindowState.Maximized
		ElseIf WindowState = FormWindowState.Normal Then
			My.Settings.FrmMain_WindowState = FormWindowState.Normal
			My.Settings.FrmMain_Location = Location
			My.Settings.FrmMain_Size = Size
		End If
		' Mono saves a setting it has not read from the settings file as an empty value; set each
		' one to its own value so that defaults are saved as such.
		For Each Value As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
			Value.PropertyValue = Value.PropertyValue
		Next
		My.Settings.Save()

		' These two views are created on demand and may still be Nothing.
		MyInfoCenter?.Dispose()
		MyAdministration?.Dispose()

		MyWorktime.Dispose()
		MyPublicHolidays.Dispose()
		MyHolidaysList.Dispose()
		MyOvertimeAccount.Dispose()
		MyWtAnalisis.Dispose()
		MyExpenseRates.Dispose()
		MyExpenses.Dispose()
		MyExAnalysis.Dispose()
		MySettings.Dispose()

		' Ends the whole application, not just this form, after everything is saved and disposed.
		Application.Exit()
	End Sub

	Private Sub MyMenu_Click(sender As Object, e As EventArgs) Handles MyMenu.Click
		If Not MyNavigation.IsOpen Then
			Dim X1 As Integer = MyNavigation.Width * -1
			MyNavigation.Top = MyMenu.Top
			MyNavigation.Height = Me.Height - 200
			MyNavigation.BringToFront()

			MyNavigation.MoveOut()
		Else
			MyNavigation.MoveIn()
		End If
	End Sub

	Private Sub PanDisplay_Click(sender As Object, e As EventArgs) Handles PanDisplay.Click
		If MyNavigation.IsOpen Then MyNavigation.MoveIn()
	End Sub

	''' <summary>
	''' A click on any hosted view closes an open navigation panel. With WithEvents, the handlers
	''' for MyInfoCenter and MyAdministration attach only once those controls are assigned.
	''' </summary>
	Private Sub MyWorktime_Click(sender As Object, e As EventArgs) Handles MyExpenseRates.Click,
		MySettings.Click, MyWtAnalisis.Click, MyOvertimeAccount.Click, MyHolidaysList.Click,
		MyWorktime.Click, MyPublicHolidays.Click, MyExpenses.Click, MyExAnalysis.Click, MyInfoCenter.Click,
		MyAdministration.Click
		If MyNavigation.IsOpen Then MyNavigation.MoveIn()
	End Sub

	Private Sub MySettings_AppSettingsChanged(sender As Object, e As EventArgs) Handles MySettings.AppSettingsChanged
		' Reapplies the printer from the settings and pushes the name to the two views that print,
		' then refreshes the status bar.
		AppPrinterSetting.Copies = My.Settings.App_PrinterCopys
		AppPrinterSetting.PrinterName = My.Settings.App_PrinterName
		MyWorktime.PrinterName = AppPrinterSetting.PrinterName
		MyExpenses.PrinterName = AppPrinterSetting.PrinterName
		TsslCurrentPrinter.Text = My.Resources.Stat_CurrentPrinter & ": " & AppPrinterSetting.PrinterName
	End Sub

	Private Sub MyPublicHolidays_ManualOnlineUpdate(sender As Object, e As EventArgs) Handles MyPublicHolidays.ManualOnlineUpdate
		' RunWorkerAsync throws while the worker is still running, so a second request during a
		' refresh is ignored.
		If Not BgwOnlindeUpdate.IsBusy Then
			BgwOnlindeUpdate.RunWorkerAsync()
		End If
	End Sub

	Private Sub MyExpenseRates_ManualOnlineUpdate(sender As Object, e As EventArgs) Handles MyExpenseRates.ManualOnlineUpdate
		If Not BgwOnlindeUpdate.IsBusy Then
			BgwOnlindeUpdate.RunWorkerAsync()
		End If
	End Sub

	''' <summary>
	''' The timer fires once and disables itself at the end. The version check runs only when
	''' online, but the data refresh is started either way, and a failed refresh shows in the status
	''' bar.
	''' </summary>
	Private Sub TimOnlineUpdate_Tick(sender As Object, e As EventArgs) Handles TimOnlineUpdate.Tick
		If AppIsOnline Then
			'Look for new version of program
			AutoUpdaterDotNET.AutoUpdater.AppTitle = My.Application.Info.Title
			AutoUpdaterDotNET.AutoUpdater.InstallationPath = My.Application.Info.DirectoryPath
			' The update check runs without blocking this handler. An offered update is mandatory,
			' and its download goes to the temp folder.
			AutoUpdaterDotNET.AutoUpdater.Synchronous = False
			AutoUpdaterDotNET.AutoUpdater.Mandatory = True
			AutoUpdaterDotNET.AutoUpdater.UpdateFormSize = New Size(425, 200)
			AutoUpdaterDotNET.AutoUpdater.DownloadPath = System.IO.Path.GetTempPath
			AutoUpdaterDotNET.AutoUpdater.ClearAppDirectory = False
			AutoUpdaterDotNET.AutoUpdater.TopMost = True
			AutoUpdaterDotNET.AutoUpdater.Start(My.Settings.UpdateUrl, New NetworkCredential("<ftp-user>", "<ftp-password>"), Nothing)
		End If

		If Not BgwOnlindeUpdate.IsBusy Then
			BgwOnlindeUpdate.RunWorkerAsync()
		End If
		TimOnlineUpdate.Enabled = False
	End Sub

	Private Sub BgwOnlindeUpdate_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgwOnlindeUpdate.DoWork
		' Runs on the worker thread. The user row with ID 1 supplies User_State, which selects the
		' public holiday table to fetch. The two rate tables are fetched only if the holiday table
		' arrived.
		tmpPubHoliday = GetPublicHolidaysTable(CType(AppDataSet.User.FindByUser_ID(1)("User_State"), Short))
		If tmpPubHoliday IsNot Nothing Then
			tmpExpenseRate = GetExpenseRatesTable()
			tmpFlatRate = GetFlatRateTable()
		End If
		' Any missing table cancels the run. A stale tmpExpenseRate from an earlier run cannot
		' pass, because a Nothing tmpPubHoliday already cancels.
		If tmpExpenseRate Is Nothing OrElse tmpPubHoliday Is Nothing OrElse tmpFlatRate Is Nothing Then
			e.Cancel = True
		Else
			InsertUserData()
		End If
	End Sub

	Private Sub BgwOnlindeUpdate_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BgwOnlindeUpdate.RunWorkerCompleted
		' Runs on the UI thread. The tables are merged only when DoWork neither threw nor
		' cancelled. Bridge days are then recalculated against the new holidays, and the dataset
		' is saved along with the new timestamp.
		If e.Error Is Nothing AndAlso Not e.Cancelled Then
			UpdatePublicHolidayTable()
			UpdateExpenseRatesTable()
			UpdateFlatRateTable()
			MyPublicHolidays.CalculateBridgeDays()

			My.Settings.DB_LastUpdate = Now
			TsslLastUpdate.Text = My.Resources.App_LastUpdate & ": " & My.Settings.DB_LastUpdate.ToString
			SaveAppDataset()
			TsslLastUpdate.ForeColor = Color.Green
			TsslLastUpdate.Image = My.Resources.online_green16
			TsslLastUpdate.ToolTipText = My.Resources.ToolTip_ServerConnectionSuccessful
		Else
			' On failure the previous last-update text stays, and the tooltip shows
			' MySQLErrorMessageString instead.
			TsslLastUpdate.ForeColor = SystemColors.Highlight
			TsslLastUpdate.Image = My.Resources.online_blue16
			TsslLastUpdate.ToolTipText = MySQLErrorMessageString
		End If
	End Sub

	Private Sub MyNavigation_NavigationSelectionChange(sender As Object, e As NavigationEventArgs) _
		Handles MyNavigation.NavigationSelectionChange
		' Each choice sets the menu caption and icon and refreshes views whose content depends on
		' current data before showing them. It then closes the panel.
		Select Case e.Selection
			Case NavigationEventArgs.EventResult.Worktime
				MyMenu.Text = My.Resources.Menu_Worktime
				MyMenu.Image = My.Resources.worktime_icon
				MyWorktime.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.MyHolidays
				MyMenu.Text = My.Resources.Menu_MyHolidays
				MyMenu.Image = My.Resources.holiday_icon
				MyHolidaysList.Recalculation()
				MyHolidaysList.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.OvertimeAccount
				MyMenu.Text = My.Resources.Menu_OvertimeAccount
				MyMenu.Image = My.Resources.overtime_icon
				MyOvertimeAccount.SelectOvertimeList()
				MyOvertimeAccount.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.PublicHolidays
				MyMenu.Text = My.Resources.Menu_PublicHolidays
				MyMenu.Image = My.Resources.publicholiday_icon
				' The public holiday view is given the state of user 1 before bridge days are
				' recalculated.
				Dim CurUserDr As DataRow = AppDataSet.User.FindByUser_ID(1)
				MyPublicHolidays.State = CType(CurUserDr("User_State"), Integer)
				MyPublicHolidays.CalculateBridgeDays()
				MyPublicHolidays.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.WorktimeAnalysis
				MyMenu.Text = My.Resources.Menu_WorkTimeAnalysis
				MyMenu.Image = My.Resources.worktimeanalysis_icon
				MyWtAnalisis.UpdateAnalysis()
				MyWtAnalisis.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.Expenses
				MyMenu.Text = My.Resources.Menu_ExpenseRecording
				MyMenu.Image = My.Resources.expenses_icon
				MyExpenses.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.ExpensesRates
				MyMenu.Text = My.Resources.Menu_ExpenseRates
				MyMenu.Image = My.Resources.expenserrates_icon
				MyExpenseRates.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.ExpensesAnalyses
				MyMenu.Text = My.Resources.Menu_TravelExpensesAnalyses
				MyMenu.Image = My.Resources.worktimeanalysis_icon
				MyExAnalysis.UpdateAnalysis()
				MyExAnalysis.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.InfoCenter
				MyMenu.Text = My.Resources.Menu_InfoCenter
				MyMenu.Image = My.Resources.infocenter_icon
				' The info center is created on its first selection and added to PanDisplay, then
				' reused.
				If MyInfoCenter Is Nothing Then
					MyInfoCenter = New UcInfoCenter With {.Dock = DockStyle.Fill}
					PanDisplay.Controls.Add(MyInfoCenter)
				End If
				MyInfoCenter.BringToFront()
				MyNavigation.MoveIn()
			Case NavigationEventArgs.EventResult.DataBackup
				' The panel is closed before the modal backup dialog opens, so it is not left out
				' behind the dialog.
				MyNavigation.MoveIn()
				Using FrmDbBackup As New FrmDataBackup
					FrmDbBackup.ShowDialog()
				End Using
			' Any other selection falls back to the Settings view.
			Case Else
				MyMenu.Text = My.Resources.Menu_Settings
				MyMenu.Image = My.Resources.settings_icon
				MySettings.BringToFront()
				MyNavigation.MoveIn()
		End Select
	End Sub
End Class
