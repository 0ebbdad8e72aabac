Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as My.MyApplication does and gives each test a fresh data file, settings
''' and, where asked, a fresh server database (worktime3_test on 127.0.0.1, see README).
''' </summary>
Friend Class TestApplication
    Inherits Worktime_3.My.MyApplication

    Public Function CreateMainForm() As FrmMain
        OnCreateMainForm()
        Return CType(MainForm, FrmMain)
    End Function

    Public Function CreateSplashScreen() As Form
        OnCreateSplashScreen()
        Return SplashScreen
    End Function
End Class

Friend Module TestEnvironment
    Public ReadOnly TestDatabase As String = If(Environment.GetEnvironmentVariable("WT3_TEST_DB"), "worktime3_test")

    ''' <summary>
    ''' Empties the data set, deletes the data file and resets the settings. The thread and the data
    ''' set take on the program's culture (en-GB, App_Language 1) before any row is added: FrmMain
    ''' sets it only when made, and date filters that the code writes as text must parse.
    ''' </summary>
    Public Sub ResetProgram(Optional dbPassword As String = "")
        CloseOpenForms()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("en-GB")
        AppDataSet.Locale = Threading.Thread.CurrentThread.CurrentCulture
        AppDataSet.Clear()
        AppDataSet.AcceptChanges()
        DatasetDoNotSave = False
        TmpPubHoliday = Nothing
        TmpExpenseRate = Nothing
        TmpFlatRate = Nothing
        For Each F As String In Directory.GetFiles(GetApplicationDataFolder())
            File.Delete(F)
        Next
        Worktime_3.My.Settings.Reset()
        Worktime_3.My.Settings.CallSettingUpgrade = False
        Worktime_3.My.Settings.App_Language = 1
        Worktime_3.My.Settings.DB_Host = "127.0.0.1"
        Worktime_3.My.Settings.DB_Port = 3306
        Worktime_3.My.Settings.DB_Timeout = 5
        Worktime_3.My.Settings.DB_UserName = "worktime"
        Worktime_3.My.Settings.DB_Password = dbPassword
        Worktime_3.My.Settings.DB_DatabaseName = TestDatabase
        ' The update check reads a local file, never an outside address.
        Worktime_3.My.Settings("UpdateUrl") = New Uri(Path.Combine(GetApplicationDataFolder(), "update.xml")).AbsoluteUri
    End Sub

    ''' <summary>Creates the main form through the program's own start and shows it.</summary>
    Public Function StartProgram(Optional dbPassword As String = "") As FrmMain
        ResetProgram(dbPassword)
        Dim Main As FrmMain = New TestApplication().CreateMainForm()
        Main.Show()
        Pump()
        Return Main
    End Function

    Public Sub Pump(Optional milliseconds As Integer = 50)
        Dim Until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < Until
    End Sub

    ''' <summary>Opens a view as the navigation panel's button does.</summary>
    Public Sub Open(main As FrmMain, view As NavigationEventArgs.EventResult)
        GetType(FrmMain).GetMethod("MyNavigation_NavigationSelectionChange", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, New NavigationEventArgs(view)})
        Pump(200)
    End Sub

    ''' <summary>Clicks a button or a menu item of a form or view.</summary>
    Public Sub Click(owner As Object, name As String)
        Dim Item As Object = Field(Of Object)(owner, name)
        If TypeOf Item Is Button Then CType(Item, Button).PerformClick() Else CType(Item, ToolStripItem).PerformClick()
        Pump()
    End Sub

    Public Sub CloseOpenForms()
        For I As Integer = Application.OpenForms.Count - 1 To 0 Step -1
            Application.OpenForms(I).Dispose()
        Next
        Pump()
    End Sub

    ''' <summary>Gets a private or friend field of a form or view, such as a designer control.</summary>
    Public Function Field(Of T)(owner As Object, name As String) As T
        Dim Info As FieldInfo = owner.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.IgnoreCase)
        If Info Is Nothing Then
            Dim Prop As PropertyInfo = owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.IgnoreCase)
            Return CType(Prop.GetValue(owner), T)
        End If
        Return CType(Info.GetValue(owner), T)
    End Function

    ''' <summary>
    ''' Runs answer on the first open form of type T (a dialog or message box shown modally by the
    ''' code under test) as soon as it shows. Message boxes are matched by typeName "MessageBoxForm".
    ''' Disposing the returned timer stops the watch.
    ''' </summary>
    Public Function WhenShown(typeName As String, answer As Action(Of Form)) As Timer
        Dim Tim As New Timer With {.Interval = 50}
        AddHandler Tim.Tick, Sub()
                                 For Each F As Form In Application.OpenForms
                                     If F.GetType().Name = typeName AndAlso F.Visible Then
                                         Tim.Stop()
                                         Tim.Dispose()
                                         answer(F)
                                         Return
                                     End If
                                 Next
                             End Sub
        Tim.Start()
        Return Tim
    End Function

    ''' <summary>Drops and creates the server tables from the shipped schema file.</summary>
    Public Sub CreateServerDatabase()
        Dim Schema As String = File.ReadAllText(Path.Combine(RepositoryFolder(), "src", "Worktime3.sql"))
        Using Con As New MySqlConnection("SERVER=127.0.0.1;PORT=3306;UID=worktime;PWD=worktime;DATABASE=" & TestDatabase)
            Con.Open()
            Using Cmd As New MySqlCommand("DROP TABLE IF EXISTS PubHoliday, Expenses, FlatRate, UserData, Messages;" & Schema, Con)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function ServerScalar(sql As String) As Object
        Using Con As New MySqlConnection("SERVER=127.0.0.1;PORT=3306;UID=worktime;PWD=worktime;DATABASE=" & TestDatabase)
            Con.Open()
            Using Cmd As New MySqlCommand(sql, Con)
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function RepositoryFolder() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Folder, "src", "Worktime3.vbproj"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Folder
    End Function
End Module
