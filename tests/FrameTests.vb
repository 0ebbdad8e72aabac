''' <summary>Jobs 1 to 7, 28 and 29: start, navigation, exit, settings, backup, update check.</summary>
Public Class FrameTests
    <Fact>
    Public Sub Job01_StartShowsSplashThenMainWindowOnTheStartView()
        ResetProgram()
        Dim App As New TestApplication()
        Using Splash As Form = App.CreateSplashScreen()
            Splash.Show()
            Pump()
            Assert.IsType(Of SplWorktime)(Splash)
            Assert.StartsWith("Version: ", Field(Of Label)(Splash, "LabVersion").Text)
            Assert.DoesNotContain("{0}", Field(Of Label)(Splash, "LabSqlVersion").Text)
            Assert.Contains(Worktime_3.My.Settings.BT_Mobile, Field(Of Label)(Splash, "LabMobile").Text)
        End Using

        Using Main As FrmMain = App.CreateMainForm()
            Main.Show()
            Pump()
            Dim Menu As UcMenu = Field(Of UcMenu)(Main, "MyMenu")
            Assert.Equal(Worktime_3.My.Resources.Menu_Settings, Menu.Text)
            Assert.Same(Main.MySettings, Field(Of Panel)(Main, "PanDisplay").Controls(0))
            Assert.Contains("PDF", Field(Of ToolStripStatusLabel)(Main, "TsslCurrentPrinter").Text)
            Assert.EndsWith(": 0", Field(Of ToolStripStatusLabel)(Main, "TsslWtRecords").Text)
        End Using

        ' With a DB password the start view follows App_Start: 0 worktime, 1 expense recording.
        For Each Start As Integer In {0, 1}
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
End Class
