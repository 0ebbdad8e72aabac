Namespace My.Resources

    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Language

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Worktime_3.Language", GetType(Language).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, bei denen diese stark typisierte Ressourcenklasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property App_Accept() As String
            Get
                Return ResourceManager.GetString("App_Accept", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Amount() As String
            Get
                Return ResourceManager.GetString("App_Amount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_AnnualLeave() As String
            Get
                Return ResourceManager.GetString("App_AnnualLeave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Automatically() As String
            Get
                Return ResourceManager.GetString("App_Automatically", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Backup() As String
            Get
                Return ResourceManager.GetString("App_Backup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_BackupName() As String
            Get
                Return ResourceManager.GetString("App_BackupName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_BigFlatRate() As String
            Get
                Return ResourceManager.GetString("App_BigFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_BreakfastDededuction() As String
            Get
                Return ResourceManager.GetString("App_BreakfastDededuction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_BreakTime() As String
            Get
                Return ResourceManager.GetString("App_BreakTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Catering() As String
            Get
                Return ResourceManager.GetString("App_Catering", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_CorrectionHours() As String
            Get
                Return ResourceManager.GetString("App_CorrectionHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_CorrectionValue() As String
            Get
                Return ResourceManager.GetString("App_CorrectionValue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Country() As String
            Get
                Return ResourceManager.GetString("App_Country", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Course() As String
            Get
                Return ResourceManager.GetString("App_Course", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_CourseDate() As String
            Get
                Return ResourceManager.GetString("App_CourseDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_CreateDataBackup() As String
            Get
                Return ResourceManager.GetString("App_CreateDataBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Currency() As String
            Get
                Return ResourceManager.GetString("App_Currency", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_DatabaseConnection() As String
            Get
                Return ResourceManager.GetString("App_DatabaseConnection", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_DatabaseName() As String
            Get
                Return ResourceManager.GetString("App_DatabaseName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Date() As String
            Get
                Return ResourceManager.GetString("App_Date", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_DayType() As String
            Get
                Return ResourceManager.GetString("App_DayType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Description() As String
            Get
                Return ResourceManager.GetString("App_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Details() As String
            Get
                Return ResourceManager.GetString("App_Details", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Deutsch() As String
            Get
                Return ResourceManager.GetString("App_Deutsch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_EMail() As String
            Get
                Return ResourceManager.GetString("App_EMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_English() As String
            Get
                Return ResourceManager.GetString("App_English", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Expenditure() As String
            Get
                Return ResourceManager.GetString("App_Expenditure", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ExpenseRatesAdministration() As String
            Get
                Return ResourceManager.GetString("App_ExpenseRatesAdministration", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ExpensesExcelForm() As String
            Get
                Return ResourceManager.GetString("App_ExpensesExcelForm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ExpensesForm0() As String
            Get
                Return ResourceManager.GetString("App_ExpensesForm0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ExpensesForm1() As String
            Get
                Return ResourceManager.GetString("App_ExpensesForm1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ExRecords() As String
            Get
                Return ResourceManager.GetString("App_ExRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_FederalState() As String
            Get
                Return ResourceManager.GetString("App_FederalState", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_FileSize() As String
            Get
                Return ResourceManager.GetString("App_FileSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Filter() As String
            Get
                Return ResourceManager.GetString("App_Filter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_FlatRatesOther() As String
            Get
                Return ResourceManager.GetString("App_FlatRatesOther", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_From() As String
            Get
                Return ResourceManager.GetString("App_From", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_FromUserData() As String
            Get
                Return ResourceManager.GetString("App_FromUserData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_HalfDayHoliday() As String
            Get
                Return ResourceManager.GetString("App_HalfDayHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Holidays() As String
            Get
                Return ResourceManager.GetString("App_Holidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Host() As String
            Get
                Return ResourceManager.GetString("App_Host", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hotel() As String
            Get
                Return ResourceManager.GetString("App_Hotel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hours_short() As String
            Get
                Return ResourceManager.GetString("App_Hours_short", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hours025() As String
            Get
                Return ResourceManager.GetString("App_Hours025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hours050() As String
            Get
                Return ResourceManager.GetString("App_Hours050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hours100() As String
            Get
                Return ResourceManager.GetString("App_Hours100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Hours200() As String
            Get
                Return ResourceManager.GetString("App_Hours200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_InProgress() As String
            Get
                Return ResourceManager.GetString("App_InProgress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_KMFlatRate() As String
            Get
                Return ResourceManager.GetString("App_KMFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Language() As String
            Get
                Return ResourceManager.GetString("App_Language", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_LastUpdate() As String
            Get
                Return ResourceManager.GetString("App_LastUpdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_LegalHolidays() As String
            Get
                Return ResourceManager.GetString("App_LegalHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_LicensePlate() As String
            Get
                Return ResourceManager.GetString("App_LicensePlate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Limit() As String
            Get
                Return ResourceManager.GetString("App_Limit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Messages() As String
            Get
                Return ResourceManager.GetString("App_Messages", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_MyPassword() As String
            Get
                Return ResourceManager.GetString("App_MyPassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_NameOrganization() As String
            Get
                Return ResourceManager.GetString("App_NameOrganization", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_NewMessage() As String
            Get
                Return ResourceManager.GetString("App_NewMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_NewYear() As String
            Get
                Return ResourceManager.GetString("App_NewYear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_NoPrinter() As String
            Get
                Return ResourceManager.GetString("App_NoPrinter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Note() As String
            Get
                Return ResourceManager.GetString("App_Note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_NumberOfCopies() As String
            Get
                Return ResourceManager.GetString("App_NumberOfCopies", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Occurrence() As String
            Get
                Return ResourceManager.GetString("App_Occurrence", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_OneDayHoliday() As String
            Get
                Return ResourceManager.GetString("App_OneDayHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Operationally() As String
            Get
                Return ResourceManager.GetString("App_Operationally", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Others() As String
            Get
                Return ResourceManager.GetString("App_Others", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Overtime() As String
            Get
                Return ResourceManager.GetString("App_Overtime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_OvertimeAccount() As String
            Get
                Return ResourceManager.GetString("App_OvertimeAccount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_OvertimeList() As String
            Get
                Return ResourceManager.GetString("App_OvertimeList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_OwnHoliday() As String
            Get
                Return ResourceManager.GetString("App_OwnHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_OwnHolidays() As String
            Get
                Return ResourceManager.GetString("App_OwnHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Password() As String
            Get
                Return ResourceManager.GetString("App_Password", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Payout() As String
            Get
                Return ResourceManager.GetString("App_Payout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Percentage() As String
            Get
                Return ResourceManager.GetString("App_Percentage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PeriodDays() As String
            Get
                Return ResourceManager.GetString("App_PeriodDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Personalization() As String
            Get
                Return ResourceManager.GetString("App_Personalization", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PersonnelNumber() As String
            Get
                Return ResourceManager.GetString("App_PersonnelNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Phone() As String
            Get
                Return ResourceManager.GetString("App_Phone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PickUpOnline() As String
            Get
                Return ResourceManager.GetString("App_PickUpOnline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Port() As String
            Get
                Return ResourceManager.GetString("App_Port", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PossibleBridgeDays() As String
            Get
                Return ResourceManager.GetString("App_PossibleBridgeDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Printer() As String
            Get
                Return ResourceManager.GetString("App_Printer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Privat() As String
            Get
                Return ResourceManager.GetString("App_Privat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ProgramSettings() As String
            Get
                Return ResourceManager.GetString("App_ProgramSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PublicHoliday() As String
            Get
                Return ResourceManager.GetString("App_PublicHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_PublicHolidays() As String
            Get
                Return ResourceManager.GetString("App_PublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Purpose() As String
            Get
                Return ResourceManager.GetString("App_Purpose", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RealOvertime() As String
            Get
                Return ResourceManager.GetString("App_RealOvertime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RealWorkingHours() As String
            Get
                Return ResourceManager.GetString("App_RealWorkingHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Receipts() As String
            Get
                Return ResourceManager.GetString("App_Receipts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RecordEditHours() As String
            Get
                Return ResourceManager.GetString("App_RecordEditHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RecordNewHours() As String
            Get
                Return ResourceManager.GetString("App_RecordNewHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Records() As String
            Get
                Return ResourceManager.GetString("App_Records", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ReduceOvertime() As String
            Get
                Return ResourceManager.GetString("App_ReduceOvertime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Reduction() As String
            Get
                Return ResourceManager.GetString("App_Reduction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RemainingHolidays() As String
            Get
                Return ResourceManager.GetString("App_RemainingHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ResetSettings() As String
            Get
                Return ResourceManager.GetString("App_ResetSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_RestoreBackup() As String
            Get
                Return ResourceManager.GetString("App_RestoreBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Saturday() As String
            Get
                Return ResourceManager.GetString("App_Saturday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_SeriesFrom() As String
            Get
                Return ResourceManager.GetString("App_SeriesFrom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_SeriesUntil() As String
            Get
                Return ResourceManager.GetString("App_SeriesUntil", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ShortTimeWork() As String
            Get
                Return ResourceManager.GetString("App_ShortTimeWork", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_ShortTimeWorkDays() As String
            Get
                Return ResourceManager.GetString("App_ShortTimeWorkDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Sick() As String
            Get
                Return ResourceManager.GetString("App_Sick", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_SickDays() As String
            Get
                Return ResourceManager.GetString("App_SickDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_SmallFlatRate() As String
            Get
                Return ResourceManager.GetString("App_SmallFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_SpecialLeave() As String
            Get
                Return ResourceManager.GetString("App_SpecialLeave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Start() As String
            Get
                Return ResourceManager.GetString("App_Start", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_State() As String
            Get
                Return ResourceManager.GetString("App_State", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_State2() As String
            Get
                Return ResourceManager.GetString("App_State2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_StoragePath() As String
            Get
                Return ResourceManager.GetString("App_StoragePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Summary() As String
            Get
                Return ResourceManager.GetString("App_Summary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Sunday() As String
            Get
                Return ResourceManager.GetString("App_Sunday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Taxable() As String
            Get
                Return ResourceManager.GetString("App_Taxable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Timeout() As String
            Get
                Return ResourceManager.GetString("App_Timeout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_To() As String
            Get
                Return ResourceManager.GetString("App_To", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Total() As String
            Get
                Return ResourceManager.GetString("App_Total", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotCar() As String
            Get
                Return ResourceManager.GetString("App_TotCar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotCost() As String
            Get
                Return ResourceManager.GetString("App_TotCost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotExpenses() As String
            Get
                Return ResourceManager.GetString("App_TotExpenses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotHotel() As String
            Get
                Return ResourceManager.GetString("App_TotHotel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotHrs() As String
            Get
                Return ResourceManager.GetString("App_TotHrs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotOthers() As String
            Get
                Return ResourceManager.GetString("App_TotOthers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotPayments() As String
            Get
                Return ResourceManager.GetString("App_TotPayments", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TotReductions() As String
            Get
                Return ResourceManager.GetString("App_TotReductions", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Travel() As String
            Get
                Return ResourceManager.GetString("App_Travel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_TravelTime() As String
            Get
                Return ResourceManager.GetString("App_TravelTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Untaxed() As String
            Get
                Return ResourceManager.GetString("App_Untaxed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_UseOvertimeAccount() As String
            Get
                Return ResourceManager.GetString("App_UseOvertimeAccount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_UserName() As String
            Get
                Return ResourceManager.GetString("App_UserName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_UserRecords() As String
            Get
                Return ResourceManager.GetString("App_UserRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Vehicle() As String
            Get
                Return ResourceManager.GetString("App_Vehicle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Visa() As String
            Get
                Return ResourceManager.GetString("App_Visa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Weekend() As String
            Get
                Return ResourceManager.GetString("App_Weekend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WorkingDay() As String
            Get
                Return ResourceManager.GetString("App_WorkingDay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WorkingDays() As String
            Get
                Return ResourceManager.GetString("App_WorkingDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WorkingHours() As String
            Get
                Return ResourceManager.GetString("App_WorkingHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Worktime() As String
            Get
                Return ResourceManager.GetString("App_Worktime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WorktimeFile() As String
            Get
                Return ResourceManager.GetString("App_WorktimeFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WorktimeFridays() As String
            Get
                Return ResourceManager.GetString("App_WorktimeFridays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_WtRecords() As String
            Get
                Return ResourceManager.GetString("App_WtRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_Year() As String
            Get
                Return ResourceManager.GetString("App_Year", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property App_YourName() As String
            Get
                Return ResourceManager.GetString("App_YourName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Apply() As String
            Get
                Return ResourceManager.GetString("But_Apply", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_BuyLicense() As String
            Get
                Return ResourceManager.GetString("But_BuyLicense", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Calculator() As String
            Get
                Return ResourceManager.GetString("But_Calculator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Cancel() As String
            Get
                Return ResourceManager.GetString("But_Cancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_CheckPeriod() As String
            Get
                Return ResourceManager.GetString("But_CheckPeriod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Close() As String
            Get
                Return ResourceManager.GetString("But_Close", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Copy() As String
            Get
                Return ResourceManager.GetString("But_Copy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Create() As String
            Get
                Return ResourceManager.GetString("But_Create", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Delete() As String
            Get
                Return ResourceManager.GetString("But_Delete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_DeleteNote() As String
            Get
                Return ResourceManager.GetString("But_DeleteNote", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_DeleteUserRecords() As String
            Get
                Return ResourceManager.GetString("But_DeleteUserRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Edit() As String
            Get
                Return ResourceManager.GetString("But_Edit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Excel() As String
            Get
                Return ResourceManager.GetString("But_Excel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_ExchangeRateCalculator() As String
            Get
                Return ResourceManager.GetString("But_ExchangeRateCalculator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_FilterToday() As String
            Get
                Return ResourceManager.GetString("But_FilterToday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_GetData() As String
            Get
                Return ResourceManager.GetString("But_GetData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_GetExpenseRates() As String
            Get
                Return ResourceManager.GetString("But_GetExpenseRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_GetPublicHolidays() As String
            Get
                Return ResourceManager.GetString("But_GetPublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_GetUserRecords() As String
            Get
                Return ResourceManager.GetString("But_GetUserRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_New() As String
            Get
                Return ResourceManager.GetString("But_New", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Next() As String
            Get
                Return ResourceManager.GetString("But_Next", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_OK() As String
            Get
                Return ResourceManager.GetString("But_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Preview() As String
            Get
                Return ResourceManager.GetString("But_Preview", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Print() As String
            Get
                Return ResourceManager.GetString("But_Print", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_SaveClose() As String
            Get
                Return ResourceManager.GetString("But_SaveClose", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_SaveNew() As String
            Get
                Return ResourceManager.GetString("But_SaveNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Search() As String
            Get
                Return ResourceManager.GetString("But_Search", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Selection() As String
            Get
                Return ResourceManager.GetString("But_Selection", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_SerialEnter() As String
            Get
                Return ResourceManager.GetString("But_SerialEnter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Standard() As String
            Get
                Return ResourceManager.GetString("But_Standard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property But_Test() As String
            Get
                Return ResourceManager.GetString("But_Test", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_HotelCosts() As String
            Get
                Return ResourceManager.GetString("Cht_HotelCosts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_Hours() As String
            Get
                Return ResourceManager.GetString("Cht_Hours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_Month() As String
            Get
                Return ResourceManager.GetString("Cht_Month", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_OtherCosts() As String
            Get
                Return ResourceManager.GetString("Cht_OtherCosts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_Overtime() As String
            Get
                Return ResourceManager.GetString("Cht_Overtime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_PaidChagesFlat() As String
            Get
                Return ResourceManager.GetString("Cht_PaidChagesFlat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_PaidHours() As String
            Get
                Return ResourceManager.GetString("Cht_PaidHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_RegularHours() As String
            Get
                Return ResourceManager.GetString("Cht_RegularHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_Surcharge() As String
            Get
                Return ResourceManager.GetString("Cht_Surcharge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_TotalCost() As String
            Get
                Return ResourceManager.GetString("Cht_TotalCost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_TravelingExpenses() As String
            Get
                Return ResourceManager.GetString("Cht_TravelingExpenses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_VehicleCosts() As String
            Get
                Return ResourceManager.GetString("Cht_VehicleCosts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_WorkedHours() As String
            Get
                Return ResourceManager.GetString("Cht_WorkedHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cht_WorkingHours() As String
            Get
                Return ResourceManager.GetString("Cht_WorkingHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_Accept() As String
            Get
                Return ResourceManager.GetString("Err_Accept", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_DateExists() As String
            Get
                Return ResourceManager.GetString("Err_DateExists", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_NotEmpty() As String
            Get
                Return ResourceManager.GetString("Err_NotEmpty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_ValueNotNull() As String
            Get
                Return ResourceManager.GetString("Err_ValueNotNull", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Excel_ExpenseReport() As String
            Get
                Return ResourceManager.GetString("Excel_ExpenseReport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_BTMobile() As String
            Get
                Return ResourceManager.GetString("Info_BTMobile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_EditOvertime() As String
            Get
                Return ResourceManager.GetString("Info_EditOvertime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_ExpenseRates() As String
            Get
                Return ResourceManager.GetString("Info_ExpenseRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_FunctionKeys() As String
            Get
                Return ResourceManager.GetString("Info_FunctionKeys", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_InfoCenter() As String
            Get
                Return ResourceManager.GetString("Info_InfoCenter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_LanguageActiv() As String
            Get
                Return ResourceManager.GetString("Info_LanguageActiv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_Low8Hrs() As String
            Get
                Return ResourceManager.GetString("Info_Low8Hrs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_MySQLConnector() As String
            Get
                Return ResourceManager.GetString("Info_MySQLConnector", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_NoVacationData() As String
            Get
                Return ResourceManager.GetString("Info_NoVacationData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_OnlyOneCountry() As String
            Get
                Return ResourceManager.GetString("Info_OnlyOneCountry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_Overtime() As String
            Get
                Return ResourceManager.GetString("Info_Overtime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_OvertimeCalculationStart() As String
            Get
                Return ResourceManager.GetString("Info_OvertimeCalculationStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_OwnHoliday() As String
            Get
                Return ResourceManager.GetString("Info_OwnHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_PercentageSurcharge() As String
            Get
                Return ResourceManager.GetString("Info_PercentageSurcharge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_PublicHoliday() As String
            Get
                Return ResourceManager.GetString("Info_PublicHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_RemainingVacation() As String
            Get
                Return ResourceManager.GetString("Info_RemainingVacation", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Info_RestoreInfo() As String
            Get
                Return ResourceManager.GetString("Info_RestoreInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Amount() As String
            Get
                Return ResourceManager.GetString("List_Amount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_AppDirectory() As String
            Get
                Return ResourceManager.GetString("List_AppDirectory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_At24Hrs() As String
            Get
                Return ResourceManager.GetString("List_At24Hrs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Break() As String
            Get
                Return ResourceManager.GetString("List_Break", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_CarPrivate() As String
            Get
                Return ResourceManager.GetString("List_CarPrivate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_CarVisar() As String
            Get
                Return ResourceManager.GetString("List_CarVisar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Comment() As String
            Get
                Return ResourceManager.GetString("List_Comment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Country() As String
            Get
                Return ResourceManager.GetString("List_Country", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Currency() As String
            Get
                Return ResourceManager.GetString("List_Currency", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Date() As String
            Get
                Return ResourceManager.GetString("List_Date", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Day() As String
            Get
                Return ResourceManager.GetString("List_Day", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Days() As String
            Get
                Return ResourceManager.GetString("List_Days", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_EMail() As String
            Get
                Return ResourceManager.GetString("List_EMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Extra() As String
            Get
                Return ResourceManager.GetString("List_Extra", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_FederalState() As String
            Get
                Return ResourceManager.GetString("List_FederalState", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_FlatRate() As String
            Get
                Return ResourceManager.GetString("List_FlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_From() As String
            Get
                Return ResourceManager.GetString("List_From", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_From8Hrs() As String
            Get
                Return ResourceManager.GetString("List_From8Hrs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Have() As String
            Get
                Return ResourceManager.GetString("List_Have", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_HotelPrivat() As String
            Get
                Return ResourceManager.GetString("List_HotelPrivat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_HotelVisa() As String
            Get
                Return ResourceManager.GetString("List_HotelVisa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Hours() As String
            Get
                Return ResourceManager.GetString("List_Hours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Hrs025() As String
            Get
                Return ResourceManager.GetString("List_Hrs025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Hrs050() As String
            Get
                Return ResourceManager.GetString("List_Hrs050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Hrs100() As String
            Get
                Return ResourceManager.GetString("List_Hrs100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Hrs200() As String
            Get
                Return ResourceManager.GetString("List_Hrs200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_KW() As String
            Get
                Return ResourceManager.GetString("List_KW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_MyHome() As String
            Get
                Return ResourceManager.GetString("List_MyHome", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Name() As String
            Get
                Return ResourceManager.GetString("List_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_No() As String
            Get
                Return ResourceManager.GetString("List_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Note() As String
            Get
                Return ResourceManager.GetString("List_Note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Occurrence() As String
            Get
                Return ResourceManager.GetString("List_Occurrence", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Organization() As String
            Get
                Return ResourceManager.GetString("List_Organization", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_OthersPrivate() As String
            Get
                Return ResourceManager.GetString("List_OthersPrivate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_OthersVisa() As String
            Get
                Return ResourceManager.GetString("List_OthersVisa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Overtime() As String
            Get
                Return ResourceManager.GetString("List_Overtime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_PaidBy() As String
            Get
                Return ResourceManager.GetString("List_PaidBy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_PayBack() As String
            Get
                Return ResourceManager.GetString("List_PayBack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Phone() As String
            Get
                Return ResourceManager.GetString("List_Phone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_PLarge() As String
            Get
                Return ResourceManager.GetString("List_PLarge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_PSmall() As String
            Get
                Return ResourceManager.GetString("List_PSmall", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Purpose() As String
            Get
                Return ResourceManager.GetString("List_Purpose", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_RealHrs() As String
            Get
                Return ResourceManager.GetString("List_RealHrs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Reduction() As String
            Get
                Return ResourceManager.GetString("List_Reduction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Remaining() As String
            Get
                Return ResourceManager.GetString("List_Remaining", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Should() As String
            Get
                Return ResourceManager.GetString("List_Should", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Size() As String
            Get
                Return ResourceManager.GetString("List_Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Status() As String
            Get
                Return ResourceManager.GetString("List_Status", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Time() As String
            Get
                Return ResourceManager.GetString("List_Time", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Title() As String
            Get
                Return ResourceManager.GetString("List_Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_To() As String
            Get
                Return ResourceManager.GetString("List_To", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Typ() As String
            Get
                Return ResourceManager.GetString("List_Typ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Use() As String
            Get
                Return ResourceManager.GetString("List_Use", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Value() As String
            Get
                Return ResourceManager.GetString("List_Value", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property List_Vision() As String
            Get
                Return ResourceManager.GetString("List_Vision", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Administration() As String
            Get
                Return ResourceManager.GetString("Menu_Administration", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Data_Backup() As String
            Get
                Return ResourceManager.GetString("Menu_Data Backup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_ExpenseRates() As String
            Get
                Return ResourceManager.GetString("Menu_ExpenseRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_ExpenseRecording() As String
            Get
                Return ResourceManager.GetString("Menu_ExpenseRecording", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_ExpensesAdministration() As String
            Get
                Return ResourceManager.GetString("Menu_ExpensesAdministration", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_InfoCenter() As String
            Get
                Return ResourceManager.GetString("Menu_InfoCenter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_MyHolidays() As String
            Get
                Return ResourceManager.GetString("Menu_MyHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Navigation() As String
            Get
                Return ResourceManager.GetString("Menu_Navigation", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Other() As String
            Get
                Return ResourceManager.GetString("Menu_Other", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_OvertimeAccount() As String
            Get
                Return ResourceManager.GetString("Menu_OvertimeAccount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_PublicHolidays() As String
            Get
                Return ResourceManager.GetString("Menu_PublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Settings() As String
            Get
                Return ResourceManager.GetString("Menu_Settings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_TravelExpensesAnalyses() As String
            Get
                Return ResourceManager.GetString("Menu_TravelExpensesAnalyses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_WorkingHrsAdministration() As String
            Get
                Return ResourceManager.GetString("Menu_WorkingHrsAdministration", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_Worktime() As String
            Get
                Return ResourceManager.GetString("Menu_Worktime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Menu_WorkTimeAnalysis() As String
            Get
                Return ResourceManager.GetString("Menu_WorkTimeAnalysis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_BackupSuccessfully() As String
            Get
                Return ResourceManager.GetString("Msg_BackupSuccessfully", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_DatabaseFileCopy() As String
            Get
                Return ResourceManager.GetString("Msg_DatabaseFileCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_DateFormat() As String
            Get
                Return ResourceManager.GetString("Msg_DateFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_DeleteDocuments() As String
            Get
                Return ResourceManager.GetString("Msg_DeleteDocuments", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ExcelError() As String
            Get
                Return ResourceManager.GetString("Msg_ExcelError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ExcelNoError() As String
            Get
                Return ResourceManager.GetString("Msg_ExcelNoError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_FolderBackUp() As String
            Get
                Return ResourceManager.GetString("Msg_FolderBackUp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_Max50Caracters() As String
            Get
                Return ResourceManager.GetString("Msg_Max50Caracters", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_NoDayTtypeSelection_() As String
            Get
                Return ResourceManager.GetString("Msg_NoDayTtypeSelection.", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_NoExpenseRates() As String
            Get
                Return ResourceManager.GetString("Msg_NoExpenseRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_OnlyNumbers() As String
            Get
                Return ResourceManager.GetString("Msg_OnlyNumbers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_OvertimeAccountActivated() As String
            Get
                Return ResourceManager.GetString("Msg_OvertimeAccountActivated", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_OvertimeAccountDeactivated() As String
            Get
                Return ResourceManager.GetString("Msg_OvertimeAccountDeactivated", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_PasswordAdministrationArea() As String
            Get
                Return ResourceManager.GetString("Msg_PasswordAdministrationArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ReallyDeleteDataRecord() As String
            Get
                Return ResourceManager.GetString("Msg_ReallyDeleteDataRecord", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_RemoveUserData() As String
            Get
                Return ResourceManager.GetString("Msg_RemoveUserData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ResetSettings() As String
            Get
                Return ResourceManager.GetString("Msg_ResetSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ServerCannotReached() As String
            Get
                Return ResourceManager.GetString("Msg_ServerCannotReached", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_ServerDataTransferSuccessful() As String
            Get
                Return ResourceManager.GetString("Msg_ServerDataTransferSuccessful", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_SpecifiedTime() As String
            Get
                Return ResourceManager.GetString("Msg_SpecifiedTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_UserDataRemoved() As String
            Get
                Return ResourceManager.GetString("Msg_UserDataRemoved", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_WebsiteCannotOpened() As String
            Get
                Return ResourceManager.GetString("Msg_WebsiteCannotOpened", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_WorkdayDateExists() As String
            Get
                Return ResourceManager.GetString("Msg_WorkdayDateExists", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Msg_WorkdayEntryFound() As String
            Get
                Return ResourceManager.GetString("Msg_WorkdayEntryFound", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Break() As String
            Get
                Return ResourceManager.GetString("Prt_Break", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Date() As String
            Get
                Return ResourceManager.GetString("Prt_Date", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Day() As String
            Get
                Return ResourceManager.GetString("Prt_Day", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_EMail() As String
            Get
                Return ResourceManager.GetString("Prt_EMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_From() As String
            Get
                Return ResourceManager.GetString("Prt_From", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Holidays() As String
            Get
                Return ResourceManager.GetString("Prt_Holidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Hours() As String
            Get
                Return ResourceManager.GetString("Prt_Hours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Hrs025() As String
            Get
                Return ResourceManager.GetString("Prt_Hrs025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Hrs050() As String
            Get
                Return ResourceManager.GetString("Prt_Hrs050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Hrs100() As String
            Get
                Return ResourceManager.GetString("Prt_Hrs100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Hrs200() As String
            Get
                Return ResourceManager.GetString("Prt_Hrs200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Kw() As String
            Get
                Return ResourceManager.GetString("Prt_Kw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_MobilePhone() As String
            Get
                Return ResourceManager.GetString("Prt_MobilePhone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Note() As String
            Get
                Return ResourceManager.GetString("Prt_Note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Overtime() As String
            Get
                Return ResourceManager.GetString("Prt_Overtime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_ProofofHours() As String
            Get
                Return ResourceManager.GetString("Prt_ProofofHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_ShortTimeWorkDays() As String
            Get
                Return ResourceManager.GetString("Prt_ShortTimeWorkDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_SickDays() As String
            Get
                Return ResourceManager.GetString("Prt_SickDays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Signature() As String
            Get
                Return ResourceManager.GetString("Prt_Signature", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Title() As String
            Get
                Return ResourceManager.GetString("Prt_Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_To() As String
            Get
                Return ResourceManager.GetString("Prt_To", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Total() As String
            Get
                Return ResourceManager.GetString("Prt_Total", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prt_Workdays() As String
            Get
                Return ResourceManager.GetString("Prt_Workdays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stat_CurrentPrinter() As String
            Get
                Return ResourceManager.GetString("Stat_CurrentPrinter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_AnalysisFilterYear() As String
            Get
                Return ResourceManager.GetString("ToolTip_AnalysisFilterYear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_BreakfastFlatRate() As String
            Get
                Return ResourceManager.GetString("ToolTip_BreakfastFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CloseWindow() As String
            Get
                Return ResourceManager.GetString("ToolTip_CloseWindow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CompanyTravelBonus() As String
            Get
                Return ResourceManager.GetString("ToolTip_CompanyTravelBonus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ConsecutiveNumber() As String
            Get
                Return ResourceManager.GetString("ToolTip_ConsecutiveNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CountryDesignation() As String
            Get
                Return ResourceManager.GetString("ToolTip_CountryDesignation", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CreateBackup() As String
            Get
                Return ResourceManager.GetString("ToolTip_CreateBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CreateNewEntry() As String
            Get
                Return ResourceManager.GetString("ToolTip_CreateNewEntry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CurrencyISO() As String
            Get
                Return ResourceManager.GetString("ToolTip_CurrencyISO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_CurrentlySelectedPrinter() As String
            Get
                Return ResourceManager.GetString("ToolTip_CurrentlySelectedPrinter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DataBackup() As String
            Get
                Return ResourceManager.GetString("ToolTip_DataBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DatabaseSize() As String
            Get
                Return ResourceManager.GetString("ToolTip_DatabaseSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DeleteDocument() As String
            Get
                Return ResourceManager.GetString("ToolTip_DeleteDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DeleteExistingEntry() As String
            Get
                Return ResourceManager.GetString("ToolTip_DeleteExistingEntry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DeleteUserDataRecords() As String
            Get
                Return ResourceManager.GetString("ToolTip_DeleteUserDataRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_DocumentsListInfo() As String
            Get
                Return ResourceManager.GetString("ToolTip_DocumentsListInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_EditExistingEntry() As String
            Get
                Return ResourceManager.GetString("ToolTip_EditExistingEntry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_EnterDefaultValues() As String
            Get
                Return ResourceManager.GetString("ToolTip_EnterDefaultValues", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_EuroToClipboard() As String
            Get
                Return ResourceManager.GetString("ToolTip_EuroToClipboard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ExcelExport() As String
            Get
                Return ResourceManager.GetString("ToolTip_ExcelExport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ExpenseRates() As String
            Get
                Return ResourceManager.GetString("ToolTip_ExpenseRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ExpensesRecording() As String
            Get
                Return ResourceManager.GetString("ToolTip_ExpensesRecording", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ExRecords() As String
            Get
                Return ResourceManager.GetString("ToolTip_ExRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_FlatRatesAndOther() As String
            Get
                Return ResourceManager.GetString("ToolTip_FlatRatesAndOther", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_HalfDayHoliday() As String
            Get
                Return ResourceManager.GetString("ToolTip_HalfDayHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_InfoCenter() As String
            Get
                Return ResourceManager.GetString("ToolTip_InfoCenter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_InsertNewExpenseRate() As String
            Get
                Return ResourceManager.GetString("ToolTip_InsertNewExpenseRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_InsertNewPublicHoliday() As String
            Get
                Return ResourceManager.GetString("ToolTip_InsertNewPublicHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_KmFlatRate() As String
            Get
                Return ResourceManager.GetString("ToolTip_KmFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_LargeFlatRate() As String
            Get
                Return ResourceManager.GetString("ToolTip_LargeFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_LargeFlatRate2() As String
            Get
                Return ResourceManager.GetString("ToolTip_LargeFlatRate2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_LimitingNumberRecords_() As String
            Get
                Return ResourceManager.GetString("ToolTip_LimitingNumberRecords.", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_MultipleInputs() As String
            Get
                Return ResourceManager.GetString("ToolTip_MultipleInputs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_MyHolidays() As String
            Get
                Return ResourceManager.GetString("ToolTip_MyHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NavigationClose() As String
            Get
                Return ResourceManager.GetString("ToolTip_NavigationClose", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NavigationOpen() As String
            Get
                Return ResourceManager.GetString("ToolTip_NavigationOpen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NetworkAvailable() As String
            Get
                Return ResourceManager.GetString("ToolTip_NetworkAvailable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NetworkNotAvailable() As String
            Get
                Return ResourceManager.GetString("ToolTip_NetworkNotAvailable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NewDocument() As String
            Get
                Return ResourceManager.GetString("ToolTip_NewDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_NextPage() As String
            Get
                Return ResourceManager.GetString("ToolTip_NextPage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_OneDayHoliday() As String
            Get
                Return ResourceManager.GetString("ToolTip_OneDayHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_OvertimeAccount() As String
            Get
                Return ResourceManager.GetString("ToolTip_OvertimeAccount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_OwnHoliday() As String
            Get
                Return ResourceManager.GetString("ToolTip_OwnHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_PeriodNotChecked() As String
            Get
                Return ResourceManager.GetString("ToolTip_PeriodNotChecked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_PeriodReleased() As String
            Get
                Return ResourceManager.GetString("ToolTip_PeriodReleased", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Preview() As String
            Get
                Return ResourceManager.GetString("ToolTip_Preview", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ProcessInput() As String
            Get
                Return ResourceManager.GetString("ToolTip_ProcessInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_PublicHoliday() As String
            Get
                Return ResourceManager.GetString("ToolTip_PublicHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_PublicHolidays() As String
            Get
                Return ResourceManager.GetString("ToolTip_PublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ReduceOvertime() As String
            Get
                Return ResourceManager.GetString("ToolTip_ReduceOvertime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Reduction() As String
            Get
                Return ResourceManager.GetString("ToolTip_Reduction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_RestoreBackup() As String
            Get
                Return ResourceManager.GetString("ToolTip_RestoreBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_RetrieveExpenseRecords() As String
            Get
                Return ResourceManager.GetString("ToolTip_RetrieveExpenseRecords", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_RetrievePublicHolidays() As String
            Get
                Return ResourceManager.GetString("ToolTip_RetrievePublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Saturday() As String
            Get
                Return ResourceManager.GetString("ToolTip_Saturday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Save() As String
            Get
                Return ResourceManager.GetString("ToolTip_Save", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SaveAndClose() As String
            Get
                Return ResourceManager.GetString("ToolTip_SaveAndClose", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SaveAndNew() As String
            Get
                Return ResourceManager.GetString("ToolTip_SaveAndNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SelectBackupFolder() As String
            Get
                Return ResourceManager.GetString("ToolTip_SelectBackupFolder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SendChanges() As String
            Get
                Return ResourceManager.GetString("ToolTip_SendChanges", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SendMessage() As String
            Get
                Return ResourceManager.GetString("ToolTip_SendMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ServerConnectionSuccessful() As String
            Get
                Return ResourceManager.GetString("ToolTip_ServerConnectionSuccessful", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Settings() As String
            Get
                Return ResourceManager.GetString("ToolTip_Settings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ShootExchange() As String
            Get
                Return ResourceManager.GetString("ToolTip_ShootExchange", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_ShortTimeWork() As String
            Get
                Return ResourceManager.GetString("ToolTip_ShortTimeWork", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Sick() As String
            Get
                Return ResourceManager.GetString("ToolTip_Sick", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SmallFlatRate() As String
            Get
                Return ResourceManager.GetString("ToolTip_SmallFlatRate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SmallFlatRate2() As String
            Get
                Return ResourceManager.GetString("ToolTip_SmallFlatRate2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_SpecialLeave() As String
            Get
                Return ResourceManager.GetString("ToolTip_SpecialLeave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_StandardCountry() As String
            Get
                Return ResourceManager.GetString("ToolTip_StandardCountry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_StateSelection() As String
            Get
                Return ResourceManager.GetString("ToolTip_StateSelection", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Sunday() As String
            Get
                Return ResourceManager.GetString("ToolTip_Sunday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_TableFilterMonth() As String
            Get
                Return ResourceManager.GetString("ToolTip_TableFilterMonth", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_TableFilterYear() As String
            Get
                Return ResourceManager.GetString("ToolTip_TableFilterYear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_TravelExpensesAnalyses() As String
            Get
                Return ResourceManager.GetString("ToolTip_TravelExpensesAnalyses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_UpdateExpenseFlatRates() As String
            Get
                Return ResourceManager.GetString("ToolTip_UpdateExpenseFlatRates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_UpdatePublicHolidays() As String
            Get
                Return ResourceManager.GetString("ToolTip_UpdatePublicHolidays", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_UsersRetrieveRecordings() As String
            Get
                Return ResourceManager.GetString("ToolTip_UsersRetrieveRecordings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_WorkingDay() As String
            Get
                Return ResourceManager.GetString("ToolTip_WorkingDay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_Worktime() As String
            Get
                Return ResourceManager.GetString("ToolTip_Worktime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_WorktimeAnalysis() As String
            Get
                Return ResourceManager.GetString("ToolTip_WorktimeAnalysis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_WorktimeListInfo() As String
            Get
                Return ResourceManager.GetString("ToolTip_WorktimeListInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolTip_WtRecords() As String
            Get
                Return ResourceManager.GetString("ToolTip_WtRecords", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
