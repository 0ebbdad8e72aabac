''' <summary>
''' A user control that edits three groups of settings: program settings and the database
''' connection, both kept in My.Settings, and personal data kept in the user row with ID 1 of
''' AppDataSet.User. OnLoad localizes every caption, fills the controls from those stores and
''' computes the daily working hours. Any user edit in a group puts an error icon on that group's
''' accept button to show unsaved changes. Clicking the accept button writes the group back to its
''' store and clears the icon. Saving program settings also raises AppSettingsChanged, and the
''' database test link stays disabled while database edits are unsaved.
''' </summary>
Public Class UcSettings

    ''' <summary>
    ''' Raised only from the program settings accept button, after the new values are written to
    ''' My.Settings; sender is this control and e is the button's click argument.
    ''' </summary>
    Public Event AppSettingsChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Marks the program settings accept button with the localized error text, shown 5 pixels to
    ''' its left, as a cue for unsaved changes; passing an empty string to SetError in the accept or
    ''' reset handler removes it again.
    ''' </summary>
    Private Sub SetProgramAcceptError()
        ' Set error for accept button
        ErrSettings.SetIconAlignment(WtbProgramSettingsAccept, ErrorIconAlignment.MiddleLeft)
        ErrSettings.SetIconPadding(WtbProgramSettingsAccept, 5)
        ErrSettings.SetError(WtbProgramSettingsAccept, My.Resources.Language.Err_Accept)
    End Sub

    ''' <summary>
    ''' Along with the marker, disables the connection test and clears the previous test result and
    ''' its tooltip, because that result applies to the settings saved before; the database accept
    ''' handler enables the test link again.
    ''' </summary>
    Private Sub SetDatabaseAcceptError()
        ' Set error for accept button
        ErrSettings.SetIconAlignment(WtbDatabaseSettingAccept, ErrorIconAlignment.MiddleLeft)
        ErrSettings.SetIconPadding(WtbDatabaseSettingAccept, 5)
        ErrSettings.SetError(WtbDatabaseSettingAccept, My.Resources.Language.Err_Accept)

        LklTest.Enabled = False
        PicTest.Image = Nothing
        TtSettings.SetToolTip(PicTest, "")
    End Sub

    ''' <summary>
    ''' Same marker for the personal data group; WtbPersonalSettingAccept_Click clears it after
    ''' saving the user row.
    ''' </summary>
    Private Sub SetPersonalAcceptError()
        ' Set error for accept button
        ErrSettings.SetIconAlignment(WtbPersonalSettingAccept, ErrorIconAlignment.MiddleLeft)
        ErrSettings.SetIconPadding(WtbPersonalSettingAccept, 5)
        ErrSettings.SetError(WtbPersonalSettingAccept, My.Resources.Language.Err_Accept)
    End Sub

    ''' <summary>
    ''' Shows the daily hours for Monday to Thursday. An entry of 2400 is rewritten in the control
    ''' itself to 2345 before the text goes through CDate, so the user sees the changed time;
    ''' TimeDiff gets start, end and the shared break value.
    ''' </summary>
    Private Sub CalculatWorkTime()
        Dim work As Double

        If TbWorktimeStart.TextTime = "2400" Then TbWorktimeStart.TextTime = "2345"
        If TbWorktimeEnd.TextTime = "2400" Then TbWorktimeEnd.TextTime = "2345"

        work = TimeDiff(CDate(TbWorktimeStart.Text), CDate(TbWorktimeEnd.Text), CSng(NudBreakTime.Value))

        LabTotal.Text = work.ToString & " " & My.Resources.Language.App_Hours_short
    End Sub

    ''' <summary>
    ''' Friday counterpart of CalculatWorkTime, using the Friday start and end fields but the same
    ''' break time as the other days.
    ''' </summary>
    Private Sub CalculatWorkTimeFriday()
        Dim work As Double

        If TbWorktimeStartFriday.TextTime = "2400" Then TbWorktimeStartFriday.TextTime = "2345"
        If TbWorktimeEndFriday.TextTime = "2400" Then TbWorktimeEndFriday.TextTime = "2345"

        work = TimeDiff(CDate(TbWorktimeStartFriday.Text), CDate(TbWorktimeEndFriday.Text), CSng(NudBreakTime.Value))

        LabTotalFriday.Text = work.ToString & " " & My.Resources.Language.App_Hours_short
    End Sub

    ''' <summary>
    ''' Fills every control before MyBase.OnLoad raises the Load event, so handlers of that event
    ''' already see the loaded values. Values set here do not mark any accept button, because the
    ''' handlers react only to committed selections, key presses or the focused control.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim dr As DataRow
        Dim path As String
        Dim printer As String

        ' Set path
        path = My.Application.Info.DirectoryPath & "\MySql.Data.dll"

        ' Info
        LabInfo.Text = My.Resources.Language.Info_FunctionKeys

        ' Set captions settings
        GbProgramSettings.Text = My.Resources.Language.App_ProgramSettings & ":"
        GbPersonalization.Text = My.Resources.Language.App_Personalization & ":"
        GbDatabase.Text = My.Resources.Language.App_DatabaseConnection & ":"

        ' Accept buttons
        WtbProgramSettingsAccept.Text = My.Resources.Language.App_Accept
        WtbProgramSettingsAccept.ToolTipText = My.Resources.Language.ToolTip_Save
        WtbPersonalSettingAccept.Text = My.Resources.Language.App_Accept
        WtbPersonalSettingAccept.ToolTipText = My.Resources.Language.ToolTip_Save
        WtbDatabaseSettingAccept.Text = My.Resources.Language.App_Accept
        WtbDatabaseSettingAccept.ToolTipText = My.Resources.Language.ToolTip_Save

        ' App settings
        LabLanguage.Text = My.Resources.Language.App_Language & ":"
        LabLanguageInfo.Text = My.Resources.Language.Info_LanguageActiv
        LabStart.Text = My.Resources.Language.App_Start & ":"
        LabPrinter.Text = My.Resources.Language.App_Printer & ":"
        LabCopys.Text = My.Resources.Language.App_NumberOfCopies & ":"
        LabExpExcelForm.Text = My.Resources.Language.App_ExpensesExcelForm & ":"

        ' Database settings
        LabHost.Text = My.Resources.Language.App_Host & ":"
        LabPort.Text = My.Resources.Language.App_Port & ":"
        LabTimeout.Text = My.Resources.Language.App_Timeout & ":"
        LabUserName.Text = My.Resources.Language.App_UserName & ":"
        LabPassword.Text = My.Resources.Language.App_Password & ":"
        LabDatabaseName.Text = My.Resources.Language.App_DatabaseName & ":"
        If System.IO.File.Exists(path) Then
            LabMySQLConnector.Text = String.Format(My.Resources.Language.Info_MySQLConnector, FileVersionInfo.GetVersionInfo(path).FileVersion)
        Else
            LabMySQLConnector.Text = String.Format(My.Resources.Language.Info_MySQLConnector, "0.0.0.0")
        End If

        ' User data
        LabOrganization.Text = My.Resources.Language.App_NameOrganization & ":"
        LabState.Text = My.Resources.Language.App_State & ":"
        LabPersonnelNumber.Text = My.Resources.Language.App_PersonnelNumber & ":"
        LabName.Text = My.Resources.Language.App_YourName & ":"
        LabPhone.Text = My.Resources.Language.App_Phone & ":"
        LabEMail.Text = My.Resources.Language.App_EMail & ":"
        LabLicensePlate.Text = My.Resources.Language.App_LicensePlate & ":"
        LabWorktime.Text = My.Resources.Language.App_Worktime & ":"
        LabFrom.Text = My.Resources.Language.App_From
        LabTo.Text = My.Resources.Language.App_To
        LabWorktimeFridays.Text = My.Resources.Language.App_WorktimeFridays & ":"
        LabFromFriday.Text = My.Resources.Language.App_From
        LabToFriday.Text = My.Resources.Language.App_To

        LabBreakTime.Text = My.Resources.Language.App_BreakTime & ":"
        LabAnnualLeave.Text = My.Resources.Language.App_AnnualLeave & ":"
        LabCorrectionValue.Text = My.Resources.Language.App_CorrectionValue & ":"

        ' Link
        LklAppReset.Text = My.Resources.Language.App_ResetSettings
        LklTest.Text = My.Resources.Language.But_Test
        LklBuyLizenz.Text = My.Resources.Language.But_BuyLicense

        ' Fill with date app settings
        CmbLanguage.Items.AddRange(New Object() {My.Resources.Language.App_Automatically, My.Resources.Language.App_English, My.Resources.Language.App_Deutsch})
        CmbLanguage.SelectedIndex = My.Settings.App_Language
        CmbStart.Items.AddRange(New Object() {My.Resources.Language.Menu_Worktime, My.Resources.Language.Menu_ExpenseRecording})
        CmbStart.SelectedIndex = My.Settings.App_Start
        ' If the saved printer name is not among the installed printers, no item gets selected;
        ' the accept handler later saves CmbPrinter.Text as it stands.
        For Each printer In GetInstalledPrinters()
            CmbPrinter.Items.Add(printer)
        Next
        CmbPrinter.SelectedItem = My.Settings.App_PrinterName
        NudCopys.Value = My.Settings.App_PrinterCopys
        CmbExpExcelForm.Items.AddRange(New Object() {My.Resources.Language.App_ExpensesForm0, My.Resources.Language.App_ExpensesForm1})
        CmbExpExcelForm.SelectedIndex = My.Settings.Expenses_ExcelFormular

        ' Fill with date database settings
        TxtHost.Text = My.Settings.DB_Host
        TxtPort.Text = My.Settings.DB_Port.ToString
        NudTimeout.Value = My.Settings.DB_Timeout
        TxtUserName.Text = My.Settings.DB_UserName
        TxtPassword.Text = My.Settings.DB_Password
        TxtDatabaseName.Text = My.Settings.DB_DatabaseName

        ' Generate default row in user table if it not exist
        If AppDataSet.User.Rows.Count = 0 Then
            dr = AppDataSet.User.NewRow

            dr.Item("User_ID") = 1
            dr.Item("User_Organization") = "Example Organization"
            dr.Item("User_State") = 0
            dr.Item("User_PersonnelNumber") = "BU-111111"
            dr.Item("User_Name") = "User Name"
            dr.Item("User_Phone") = "0000-00000000"
            dr.Item("User_EMail") = "user@mail.example"
            dr.Item("User_LicensePlate") = "ME-DD 1111"
            dr.Item("User_WorkStart") = "0730"
            dr.Item("User_WorkEnd") = "1615"
            dr.Item("User_WorkStartF") = "0730"
            dr.Item("User_WorkEndF") = "1445"
            dr.Item("User_BreakTime") = 0.75
            dr.Item("User_AnnualLeave") = 30
            dr.Item("User_CorrectionValue") = 0

            AppDataSet.User.Rows.Add(dr)
        End If

        ' Fill with date from app data 
        CmbState.Items.AddRange(MyFederalStates)
        dr = AppDataSet.User.FindByUser_ID(1)
        TxtOrganization.Text = dr.Item("User_Organization").ToString
        CmbState.SelectedIndex = CInt(dr.Item("User_State"))
        TxtPersonnelNumber.Text = dr.Item("User_PersonnelNumber").ToString
        TxtName.Text = dr.Item("User_Name").ToString
        TxtPhone.Text = dr.Item("User_Phone").ToString
        TxtEMail.Text = dr.Item("User_EMail").ToString
        TxtLicensePlate.Text = dr.Item("User_LicensePlate").ToString
        ' Working times are stored as four-digit strings such as 0730 and passed unchanged to the
        ' time boxes' TextTime.
        TbWorktimeStart.TextTime = dr.Item("User_WorkStart").ToString
        TbWorktimeEnd.TextTime = dr.Item("User_WorkEnd").ToString
        TbWorktimeStartFriday.TextTime = dr.Item("User_WorkStartF").ToString
        TbWorktimeEndFriday.TextTime = dr.Item("User_WorkEndF").ToString
        NudBreakTime.Value = CDec(dr.Item("User_BreakTime"))
        NudAnnualLeave.Value = CDec(dr.Item("User_AnnualLeave"))
        NudCorrectionValue.Value = CDec(dr.Item("User_CorrectionValue"))

        ' Calculat worktime
        CalculatWorkTime()
        CalculatWorkTimeFriday()

        MyBase.OnLoad(e)
    End Sub

#Region "Application settings ******************************************************************************"

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a selection by the user and not when OnLoad sets
    ''' SelectedIndex, so loading leaves the marker off.
    ''' </summary>
    Private Sub CmbLanguage_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLanguage.SelectionChangeCommitted
        SetProgramAcceptError()
    End Sub


    Private Sub CmbStart_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStart.SelectionChangeCommitted
        SetProgramAcceptError()
    End Sub

    Private Sub CmbPrinter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPrinter.SelectionChangeCommitted
        SetProgramAcceptError()
    End Sub

    ''' <summary>
    ''' ValueChanged also fires when OnLoad assigns Value; comparing the active control's name
    ''' limits the marker to changes made while this box has focus. The other numeric boxes use the
    ''' same check.
    ''' </summary>
    Private Sub NudCopys_ValueChanged(sender As Object, e As EventArgs) Handles NudCopys.ValueChanged
        If ActiveControl IsNot Nothing Then
            If ActiveControl.Name = "NudCopys" Then
                SetProgramAcceptError()
            End If
        End If
    End Sub

    Private Sub CmbExpExcelForm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbExpExcelForm.SelectionChangeCommitted
        SetProgramAcceptError()
    End Sub

#End Region

#Region "Personal data"

    ''' <summary>
    ''' KeyPress fires for every typed character, so the marker appears even if the text ends up
    ''' unchanged.
    ''' </summary>
    Private Sub TxtOrganization_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrganization.KeyPress
        SetPersonalAcceptError()
    End Sub

    ''' <summary>
    ''' A new state here leads the accept handler to clear the public holiday table.
    ''' </summary>
    Private Sub CmbState_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbState.SelectionChangeCommitted
        SetPersonalAcceptError()
    End Sub

    Private Sub TxtPersonnelNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPersonnelNumber.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TxtName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtName.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TxtPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPhone.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TxtEMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEMail.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TxtLicensePlate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLicensePlate.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TbWorktimeStart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TbWorktimeStart.KeyPress
        SetPersonalAcceptError()
    End Sub

    ''' <summary>
    ''' Each time box marks the group on KeyPress and recomputes its total only on Leave, so the
    ''' total label lags until focus moves on.
    ''' </summary>
    Private Sub TbWorktimeStart_Leave(sender As Object, e As EventArgs) Handles TbWorktimeStart.Leave
        CalculatWorkTime()
    End Sub

    Private Sub TbWorktimeEnd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TbWorktimeEnd.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TbWorktimeEnd_Leave(sender As Object, e As EventArgs) Handles TbWorktimeEnd.Leave
        CalculatWorkTime()
    End Sub

    Private Sub TbWorktimeStartFriday_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TbWorktimeStartFriday.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TbWorktimeStartFriday_Leave(sender As Object, e As EventArgs) Handles TbWorktimeStartFriday.Leave
        CalculatWorkTimeFriday()
    End Sub

    Private Sub TbWorktimeEndFriday_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TbWorktimeEndFriday.KeyPress
        SetPersonalAcceptError()
    End Sub

    Private Sub TbWorktimeEndFriday_Leave(sender As Object, e As EventArgs) Handles TbWorktimeEndFriday.Leave
        CalculatWorkTimeFriday()
    End Sub

    Private Sub NudBreakTime_ValueChanged(sender As Object, e As EventArgs) Handles NudBreakTime.ValueChanged
        If ActiveControl IsNot Nothing Then
            If ActiveControl.Name = "NudBreakTime" Then
                SetPersonalAcceptError()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The break time is shared by both totals, so leaving this box recomputes the regular and the
    ''' Friday total.
    ''' </summary>
    Private Sub NudBreakTime_Leave(sender As Object, e As EventArgs) Handles NudBreakTime.Leave
        CalculatWorkTime()
        CalculatWorkTimeFriday()
    End Sub

    Private Sub NudAnnualLeave_ValueChanged(sender As Object, e As EventArgs) Handles NudAnnualLeave.ValueChanged
        If ActiveControl IsNot Nothing Then
            If ActiveControl.Name = "NudAnnualLeave" Then
                SetPersonalAcceptError()
            End If
        End If
    End Sub

    Private Sub NudCorrectionValue_ValueChanged(sender As Object, e As EventArgs) Handles NudCorrectionValue.ValueChanged
        If ActiveControl IsNot Nothing Then
            If ActiveControl.Name = "NudCorrectionValue" Then
                SetPersonalAcceptError()
            End If
        End If
    End Sub

#End Region

#Region "Database settings"

    Private Sub TxtHost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHost.KeyPress
        SetDatabaseAcceptError()
    End Sub

    Private Sub TxtPort_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPort.KeyPress
        SetDatabaseAcceptError()
    End Sub

    Private Sub NudTimeout_ValueChanged(sender As Object, e As EventArgs) Handles NudTimeout.ValueChanged
        If ActiveControl IsNot Nothing Then
            If ActiveControl.Name = "NudTimeout" Then
                SetDatabaseAcceptError()
            End If
        End If
    End Sub

    Private Sub TxtUserName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUserName.KeyPress
        SetDatabaseAcceptError()
    End Sub

    Private Sub TxtPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPassword.KeyPress
        SetDatabaseAcceptError()
    End Sub
    ''' <summary>
    ''' Masking comes back on after any key is released, which hides a password the visibility
    ''' button had revealed as soon as the user types.
    ''' </summary>
    Private Sub TxtPassword_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPassword.KeyUp
        TxtPassword.UseSystemPasswordChar = True
    End Sub

    Private Sub TxtDatabaseName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDatabaseName.KeyPress
        SetDatabaseAcceptError()
    End Sub

#End Region

#Region "Buttons *******************************************************************************************"

    ''' <summary>
    ''' Clicks on any of the three group boxes are passed on as this control's own Click, so the
    ''' parent container receives them.
    ''' </summary>
    Private Sub GbDatabase_Click(sender As Object, e As EventArgs) Handles GbDatabase.Click, GbProgramSettings.Click, GbPersonalization.Click
        ' For transmit event to userc parent container, in this case workplace
        MyBase.OnClick(e)
    End Sub

    ''' <summary>
    ''' Saves only the program group; the printer is taken from the combo box text and the copy
    ''' count is narrowed to Short.
    ''' </summary>
    Private Sub WtbProgramSettingsAccept_Click(sender As Object, e As EventArgs) Handles WtbProgramSettingsAccept.Click
        ' Write program settings to settings file
        My.Settings.App_Language = CmbLanguage.SelectedIndex
        My.Settings.App_Start = CmbStart.SelectedIndex
        My.Settings.App_PrinterName = CmbPrinter.Text
        My.Settings.App_PrinterCopys = CShort(NudCopys.Value)
        My.Settings.Expenses_ExcelFormular = CmbExpExcelForm.SelectedIndex

        ' Remove error
        ErrSettings.SetError(WtbProgramSettingsAccept, "")

        ' Fire event
        RaiseEvent AppSettingsChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Overwrites the user row in place with the trimmed form values and saves the dataset. The
    ''' time fields are written as they stand, so a 2345 replacement made during calculation is
    ''' saved too.
    ''' </summary>
    Private Sub WtbPersonalSettingAccept_Click(sender As Object, e As EventArgs) Handles WtbPersonalSettingAccept.Click
        Dim dr As DataRow

        ' Get old user data
        dr = AppDataSet.User.FindByUser_ID(1)

        ' Delete all rows on dataset if federal state change
        If Not IsDBNull(dr.Item("User_State")) AndAlso CmbState.SelectedIndex <> CInt(dr.Item("User_State")) Then
            AppDataSet.PubHoliday.Clear()
        End If

        ' Write new user data
        dr.Item("User_Organization") = Trim(TxtOrganization.Text)
        dr.Item("User_State") = CmbState.SelectedIndex
        dr.Item("User_PersonnelNumber") = Trim(TxtPersonnelNumber.Text)
        dr.Item("User_Name") = Trim(TxtName.Text)
        dr.Item("User_Phone") = Trim(TxtPhone.Text)
        dr.Item("User_EMail") = Trim(TxtEMail.Text)
        dr.Item("User_LicensePlate") = Trim(TxtLicensePlate.Text)
        dr.Item("User_WorkStart") = TbWorktimeStart.TextTime
        dr.Item("User_WorkEnd") = TbWorktimeEnd.TextTime
        dr.Item("User_WorkStartF") = TbWorktimeStartFriday.TextTime
        dr.Item("User_WorkEndF") = TbWorktimeEndFriday.TextTime
        dr.Item("User_BreakTime") = NudBreakTime.Value
        dr.Item("User_AnnualLeave") = NudAnnualLeave.Value
        dr.Item("User_CorrectionValue") = NudCorrectionValue.Value

        ' Save dataset
        SaveAppDataset()

        ' Remove error
        ErrSettings.SetError(WtbPersonalSettingAccept, "")
    End Sub

    ''' <summary>
    ''' Nothing is saved while the port is not numeric: focus goes back to the port box and the
    ''' accept button keeps its marker.
    ''' </summary>
    Private Sub WtbDatabaseSettingAccept_Click(sender As Object, e As EventArgs) Handles WtbDatabaseSettingAccept.Click
        ' Check data
        If Not IsNumeric(TxtPort.Text) Then
            TxtPort.Focus()
            Exit Sub
        End If

        ' Write database settings to settings file
        My.Settings.DB_Host = Trim(TxtHost.Text)
        My.Settings.DB_Port = CInt(TxtPort.Text)
        My.Settings.DB_Timeout = NudTimeout.Value
        My.Settings.DB_UserName = Trim(TxtUserName.Text)
        My.Settings.DB_Password = Trim(TxtPassword.Text)
        My.Settings.DB_DatabaseName = Trim(TxtDatabaseName.Text)

        ' Remove error
        ErrSettings.SetError(WtbDatabaseSettingAccept, "")
        ' The connection test becomes available again now that the saved settings match the form.
        LklTest.Enabled = True
    End Sub

    ''' <summary>
    ''' Toggles masking; UseSystemPasswordChar being True means the password is currently hidden.
    ''' </summary>
    Private Sub ButPasswordVisible_Click(sender As Object, e As EventArgs) Handles ButPasswordVisible.Click
        Dim visible As Boolean = TxtPassword.UseSystemPasswordChar
        TxtPassword.UseSystemPasswordChar = Not visible
    End Sub

    ''' <summary>
    ''' Cancel is the default button, so Enter does not trigger the reset. On OK the handler only
    ''' sets the App_ResetSettings flag, clears the program marker and disables the program accept
    ''' button; nothing in this class enables it again.
    ''' </summary>
    Private Sub LklAppReset_Click(sender As Object, e As EventArgs) Handles LklAppReset.Click
        ' Ask user
        If MessageBox.Show(My.Resources.Language.Msg_ResetSettings,
                           My.Resources.Language.App_ResetSettings,
                           MessageBoxButtons.OKCancel,
                           MessageBoxIcon.Exclamation,
                           MessageBoxDefaultButton.Button2) = DialogResult.OK Then

            ' Visit link
            LklAppReset.LinkVisited = True
            ' Remove error
            ErrSettings.SetError(WtbProgramSettingsAccept, "")
            ' Disable programm setting button
            WtbProgramSettingsAccept.Enabled = False
            ' Set reset on settings
            My.Settings.App_ResetSettings = True
        End If

    End Sub

    ''' <summary>
    ''' Fetches up to 10 user records as a connection test; a Nothing result counts as failure and
    ''' the tooltip then shows MySQLErrorMessageString. The wait cursor covers the blocking call.
    ''' </summary>
    Private Sub LklTest_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LklTest.LinkClicked
        Cursor = Cursors.WaitCursor

        ' Make test from user records table
        If GetUserRecordsTable(10) Is Nothing Then
            PicTest.Image = My.Resources.error16
            TtSettings.SetToolTip(PicTest, MySQLErrorMessageString)
        Else
            PicTest.Image = My.Resources.ok16
            TtSettings.SetToolTip(PicTest, My.Resources.Language.ToolTip_ServerConnectionSuccessful)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Does nothing if AppIsOnline is False. Otherwise it opens the configured license link; if
    ''' Process.Start throws, a localized message appears and the link is marked as not visited.
    ''' </summary>
    Private Sub LklBuyLizenz_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LklBuyLizenz.LinkClicked

        ' Check online 
        If Not AppIsOnline Then
            Exit Sub
        End If

        Try
            Process.Start(My.Settings.BuyLicenseLink)
            LklBuyLizenz.LinkVisited = True
        Catch
            MessageBox.Show(
                My.Resources.Language.Msg_WebsiteCannotOpened,
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation
            )

            LklBuyLizenz.LinkVisited = False
        End Try
    End Sub

#End Region

End Class
