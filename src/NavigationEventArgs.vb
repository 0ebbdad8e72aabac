''' <summary>
''' Event data carrying one EventResult value, which the constructor stores in the public, writable
''' Selection field.
''' </summary>
Public Class NavigationEventArgs
    Inherits System.EventArgs
    Public Selection As EventResult

    Public Sub New(ByVal R As EventResult)
        Selection = R
    End Sub

    ''' <summary>
    ''' Members get default values from zero in declaration order, so reordering them changes their
    ''' numbers.
    ''' </summary>
    Public Enum EventResult
        DataBackup
        Expenses
        ExpensesAnalyses
        ExpensesRates
        InfoCenter
        MyHolidays
        OvertimeAccount
        PublicHolidays
        Settings
        Worktime
        WorktimeAnalysis
    End Enum
End Class
