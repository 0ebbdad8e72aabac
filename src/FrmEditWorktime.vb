''' <summary>
''' Dialog for adding or changing one day's record in the WorkTime table. The user picks a date, one
''' of eleven day types, start and end times, a break and a note, and the form derives the week
''' number, the worked hours, the overtime and its split into the 25, 50, 100 and 200 surcharge
''' columns. The day-type checkboxes act as a mutually exclusive group: each CheckedChanged handler
''' sets MyDayTypId, fills default times from the first User row and calls ShowDetails, while
''' changing the date preselects a type from the holiday tables and the weekday. ShowDetails writes
''' its results into labels, and SaveNew and SaveEdit copy those label texts into the row, so the
''' labels must be current before saving. The caller sets EditMode and EditDate before the form
''' loads.
''' </summary>
Public Class FrmEditWorktime

#Region "PrivateDeclarations"

    ''' <summary>
    ''' Load reads this once to choose between starting a new entry and loading the stored record.
    ''' WtbSaveClose_Click reads it again to choose between SaveEdit and SaveNew.
    ''' </summary>
    Private MyEditMode As Boolean ' Im Editmodus?
    ''' <summary>
    ''' Key of the row being edited; Load and SaveEdit both look the row up by it. After a
    ''' successful save in add mode it is set to the saved date, so the caller can read EditDate to
    ''' learn which day was stored.
    ''' </summary>
    Private MyEditDate As Date ' Datum des gewählten DS

    ''' <summary>
    ''' Window title, built in Load from the application title plus the add or edit label.
    ''' </summary>
    Private MyText As String                 ' Formulartitel
    ''' <summary>
    ''' Day type 0 to 10, in the same order as the checkboxes, the image list indexes and the cases
    ''' in ShowDetails. A value of -1 means no type is chosen: saving is then refused and the type
    ''' label stays empty.
    ''' </summary>
    Private MyDayTypId As Integer            ' Typ-ID des gewählten Arbeitstags
    ''' <summary>
    ''' First row of the User table, taken once in Load. It holds the default start and end times (a
    ''' separate pair for Friday) and the default break in hours.
    ''' </summary>
    Private MyUserDR As DataRow              ' Datarow in den User-Einstellungen

#End Region

#Region "PublicProperties"

    ' Editmodus?
    Public Property EditMode() As Boolean
        Get
            Return MyEditMode
        End Get
        Set(ByVal AEditMode As Boolean)
            ' Takes effect only if set before the form is shown, because Load reads the mode only
            ' when it builds the form.
            MyEditMode = AEditMode
        End Set
    End Property

    ' Datum des gewählten DS
    Public Property EditDate() As Date
        Get
            Return MyEditDate
        End Get
        Set(ByVal ANewDate As Date)
            MyEditDate = ANewDate
        End Set
    End Property

#End Region

#Region "Events"

    ' Neuer Datensatz wurde in die Worktime-Tabelle eingetragen
    Public Event AddedWorktimeRow(ByVal D As Date)

#End Region

#Region "PrivateProcedures"

    ' Neuer Datensatz
    Private Sub SaveNew()

        Dim Dr As DataRow

        ' Event feuern
        RaiseEvent AddedWorktimeRow(DtpDate.Value)

        ' Tabelle WorkTime speichern
        Dr = AppDataSet.WorkTime.NewRow
        ' No value is recalculated here: the computed columns are copied from the detail labels
        ' that ShowDetails last filled, so whatever those labels show is what gets saved.
        Dr.BeginEdit()
        Dr("Wt_Date") = DtpDate.Value
        Dr("Wt_KW") = LabDEKw.Text
        Dr("Wt_DayTyp") = MyDayTypId
        ' Times are stored as the controls' TextTime strings, and Load writes them back into
        ' TextTime unchanged when the record is edited.
        Dr("Wt_Begin") = CType(ClFrom.TextTime, String)
        Dr("Wt_End") = CType(ClEnd.TextTime, String)
        Dr("Wt_Break") = NudBreakTime.Value
        Dr("Wt_Hours") = LabDEWorkTime.Text
        Dr("Wt_OverHrs") = LabDEOvertime.Text
        Dr("Wt_Hrs025") = LabDE025.Text
        Dr("Wt_Hrs050") = LabDE050.Text
        Dr("Wt_Hrs100") = LabDE100.Text
        Dr("Wt_Hrs200") = LabDE200.Text
        Dr("Wt_Note") = TxtNote.Text
        Dr.EndEdit()
        ' Only after this Add does FindByWt_Date find the date, which is what the duplicate checks
        ' in the save handlers depend on.
        AppDataSet.WorkTime.Rows.Add(Dr)

        ' Lets pending window messages be processed before control returns to the click handler.
        Application.DoEvents()

    End Sub

    ' Datensatz überschreiben
    Private Sub SaveEdit()

        Dim Dr As DsWorktime.WorkTimeRow ' DataRow

        ' The row is found by the date the form was opened with, not by the picker. In edit mode
        ' the picker is disabled, so both dates are equal and Wt_Date is rewritten with its own
        ' value.
        Dr = AppDataSet.WorkTime.FindByWt_Date(MyEditDate)
        ' Writes the same columns in the same order as SaveNew, so a column added to one must also
        ' be added to the other. The row is changed in place and needs no Rows.Add.
        Dr.BeginEdit()
        Dr("Wt_Date") = DtpDate.Value
        Dr("Wt_KW") = LabDEKw.Text
        Dr("Wt_DayTyp") = MyDayTypId
        Dr("Wt_Begin") = CType(ClFrom.TextTime, String)
        Dr("Wt_End") = CType(ClEnd.TextTime, String)
        Dr("Wt_Break") = NudBreakTime.Value
        Dr("Wt_Hours") = LabDEWorkTime.Text
        Dr("Wt_OverHrs") = LabDEOvertime.Text
        Dr("Wt_Hrs025") = LabDE025.Text
        Dr("Wt_Hrs050") = LabDE050.Text
        Dr("Wt_Hrs100") = LabDE100.Text
        Dr("Wt_Hrs200") = LabDE200.Text
        Dr("Wt_Note") = TxtNote.Text
        Dr.EndEdit()

    End Sub

    ' Alle Tag-Checkboxes entmarkieren
    Private Sub ResetDayTypeSelection()

        ' Unchecking raises each box's CheckedChanged, but every handler acts only when its box
        ' becomes checked. This therefore clears the display without touching MyDayTypId, the
        ' times or the break.
        ChbPublicHoliday.Checked = False
        ChbSaturday.Checked = False
        ChbSunday.Checked = False
        ChbOwnHoliday.Checked = False
        ChbWorkingDay.Checked = False
        ChbHalfDayHoliday.Checked = False
        ChbOneDayHoliday.Checked = False
        ChbSpecialLeave.Checked = False
        ChbSick.Checked = False
        ChbReduceOvertime.Checked = False
        ChbShortTimeWork.Checked = False

    End Sub

    ' Ausgewählten Daytyp selektieren
    Private Sub EnableDaytyp(DayTyp As Integer)

        ' Clearing first makes sure the box checked below really changes state. WinForms raises
        ' CheckedChanged only on a change, and that handler is what sets MyDayTypId and the
        ' default times.
        ResetDayTypeSelection()
        ' The cases follow the id scheme of MyDayTypId. Any value outside 0 to 9, including a
        ' negative one, selects short-time work.
        Select Case DayTyp
            Case 0
                ChbPublicHoliday.Checked = True
            Case 1
                ChbSaturday.Checked = True
            Case 2
                ChbSunday.Checked = True
            Case 3
                ChbOwnHoliday.Checked = True
            Case 4
                ChbWorkingDay.Checked = True
            Case 5
                ChbHalfDayHoliday.Checked = True
            Case 6
                ChbOneDayHoliday.Checked = True
            Case 7
                ChbSpecialLeave.Checked = True
            Case 8
                ChbSick.Checked = True
            Case 9
                ChbReduceOvertime.Checked = True
            Case Else
                ChbShortTimeWork.Checked = True
        End Select

    End Sub

    ' Details anzeigen
    Private Sub ShowDetails()

        ' Recomputes every detail label from the current controls and MyDayTypId; it is called
        ' after each input change. The week number uses weeks starting on Monday, with week 1
        ' being the first week that has at least four days in the new year; the weekday is
        ' abbreviated by the current culture.
        Dim Workstart As Date           ' Beginn der Arbeitszeit
        Dim WorkEnd As Date             ' Ende der Arbeitszeit

        ' Expected hours for the day from the user settings, as opposed to the hours actually
        ' entered.
        Dim NormalHours As Double       ' Normale Stunden (abzüglich Pausenzeit)

        Dim AddHoursDbl As Double       ' Addierstunden als Double
        Dim AddHoursStr As String       ' Addierstunden als String

        ' DataRow User
        Dim Dr As DataRow = AppDataSet.User.Rows(0)

        '------------------------------------------------------------------------------------------------------------------------
        ' Kalender
        '------------------------------------------------------------------------------------------------------------------------

        ' KW
        LabDEKw.Text = DatePart(DateInterval.WeekOfYear, DtpDate.Value, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays).ToString

        ' Wochentag
        LabDEDay.Text = Format(DtpDate.Value, "ddd")

        ' Datum
        LabDEDate.Text = DtpDate.Value.ToShortDateString

        ' Welcher Tag
        If MyDayTypId = -1 Then
            ' With no type chosen the label is blanked instead of using -1 as an index into
            ' MyDayTypNamesLong.
            LabDEDayType.Text = ""
        Else
            LabDEDayType.Text = MyDayTypNamesLong(MyDayTypId)
        End If
        '------------------------------------------------------------------------------------------------------------------------
        ' Arbeitstunden
        '------------------------------------------------------------------------------------------------------------------------
        ' Arbeitsbeginn
        LabDEFrom.Text = ClFrom.Text

        ' Arbeitsende
        LabDEEnd.Text = ClEnd.Text

        ' Anzahl der Arbeitsstunden
        If ClEnd.Text = "24:00" Then ' Spezialfall, Endzeit 24:00
            ' An end of 24:00 is not passed on as is. The span is taken against 00:00, and 24 is
            ' added to that figure in the next step.
            LabDEWorkTime.Text = Format(TimeDiff(CType(ClFrom.Text, Date), CType("00:00", Date), NudBreakTime.Value), "0.00")
            ' The sum is written with ToString rather than the 0.00 format, so 16 shows as 16, not
            ' 16.00. Later steps parse this label back as a number.
            LabDEWorkTime.Text = (CType(LabDEWorkTime.Text, Single) + 24).ToString
        Else
            ' TimeDiff gets the start, the end and the break value, and the result is fixed to two
            ' decimals. The overtime and surcharge steps below parse this text back, so it has to
            ' stay numeric.
            LabDEWorkTime.Text = Format(TimeDiff(CType(ClFrom.Text, Date), CType(ClEnd.Text, Date), NudBreakTime.Value), "0.00")
        End If

        ' Addierstunden
        Select Case MyDayTypId

            ' Days off: every hour worked counts as overtime, so 5.00 worked gives 5.00 overtime.
            Case 0, 1, 2, 3 ' Arbeitsfreie Tage
                LabDEOvertime.Text = LabDEWorkTime.Text

            ' Working day: overtime is the worked hours minus the normal day from the user
            ' settings, using the Friday start and end on Fridays. For example, 9.50 worked
            ' against a normal 8.00 gives 1.50, while 7.00 worked gives -1.00, which
            ' LabDEOvertime_TextChanged shows in red.
            Case 4 ' Arbeitstag
                If DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then ' Freitag
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStartF"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEndF"), Integer))
                Else ' Die restlichen Tage
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStart"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEnd"), Integer))
                End If
                ' The normal day uses the default break from the user settings, not NudBreakTime,
                ' so the break actually entered only affects the worked hours.
                NormalHours = TimeDiff(Workstart, WorkEnd, CType(Dr("User_BreakTime"), Single))
                AddHoursDbl = CDbl(LabDEWorkTime.Text) - NormalHours
                LabDEOvertime.Text = Format(AddHoursDbl, "0.00")

            ' Half day off: the expected hours are half the normal day. A normal 8.00 gives 4.00,
            ' so 5.00 worked gives 1.00 overtime.
            Case 5 ' Halbtags frei
                If DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then ' Freitag
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStartF"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEndF"), Integer))
                Else ' Die restlichen Tage
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStart"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEnd"), Integer))
                End If
                NormalHours = TimeDiff(Workstart, WorkEnd, CType(Dr("User_BreakTime"), Single)) / 2
                AddHoursDbl = CDbl(LabDEWorkTime.Text) - NormalHours
                LabDEOvertime.Text = Format(AddHoursDbl, "0.00")

            ' Overtime reduction: the whole normal day is booked as negative overtime, whatever
            ' the times say. A normal 8.00 gives -8.00.
            Case 9 ' Mehrarbeit abbauen
                If DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then ' Freitag
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStartF"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEndF"), Integer))
                Else ' Die restlichen Tage
                    ' Arbeitsbeginn laut Benutzereinstellungen
                    Workstart = GetTimeString(CType(Dr("User_WorkStart"), Integer))
                    ' Arbeitsende laut Benutzereinstellungen
                    WorkEnd = GetTimeString(CType(Dr("User_WorkEnd"), Integer))
                End If
                NormalHours = TimeDiff(Workstart, WorkEnd, CType(Dr("User_BreakTime"), Single))
                AddHoursStr = Format(NormalHours * (-1), "0.00")
                LabDEOvertime.Text = AddHoursStr

            ' Types with no overtime. With MyDayTypId at -1 no case matches, and the overtime
            ' label keeps its earlier text.
            Case 6, 7, 8, 10 ' Kein Mehrstunden
                LabDEOvertime.Text = Format(0, "0.00")

        End Select

        '------------------------------------------------------------------------------------------------------------------------
        ' Zuschläge
        '------------------------------------------------------------------------------------------------------------------------
        Select Case MyDayTypId

            ' Public holiday: all overtime goes into the 200 column.
            Case 0 ' Gesetzlicher Feiertag
                LabDE025.Text = Format(0, "0.00")
                LabDE050.Text = Format(0, "0.00")
                LabDE100.Text = Format(0, "0.00")
                LabDE200.Text = LabDEOvertime.Text

            ' Saturday: all overtime goes into the 50 column.
            Case 1 ' Samstag, alles ist Samstag
                LabDE025.Text = Format(0, "0.00")
                LabDE050.Text = LabDEOvertime.Text
                LabDE100.Text = Format(0, "0.00")
                LabDE200.Text = Format(0, "0.00")

            ' Sunday and own holiday: all overtime goes into the 100 column.
            Case 2, 3 ' Sonntag, Eigener Feiertag, alles ist Sonntag
                LabDE025.Text = Format(0, "0.00")
                LabDE050.Text = Format(0, "0.00")
                LabDE100.Text = LabDEOvertime.Text
                LabDE200.Text = Format(0, "0.00")

            ' Working day and half day: the first two overtime hours go into the 25 column and the
            ' rest into 50. For example, 3.50 gives 2.00 and 1.50, 1.25 gives 1.25 and 0.00, and
            ' zero or a negative figure gives 0.00 in both.
            Case 4, 5 ' Montag bis Freitag
                If CType(LabDEOvertime.Text, Double) <= 0 Then ' Keine Mehrarbeit
                    LabDE025.Text = Format(0, "0.00")
                    LabDE050.Text = Format(0, "0.00")
                ElseIf CType(LabDEOvertime.Text, Double) <= 2 Then ' Mehrarbeit <= 2 Stunden
                    LabDE025.Text = LabDEOvertime.Text
                    LabDE050.Text = Format(0, "0.00")
                Else ' Mehrarbeit > 2 Stunden
                    LabDE025.Text = Format(2, "0.00")
                    LabDE050.Text = Format(CDbl(LabDEOvertime.Text) - 2, "0.00")
                End If
                LabDE100.Text = Format(0, "0.00")
                LabDE200.Text = Format(0, "0.00")

            ' Type 9 also lands here, so the negative overtime of a reduction day never reaches a
            ' surcharge column. With -1 no case matches, and all four labels keep their earlier
            ' values.
            Case 6, 7, 8, 9, 10 ' Kein Mehrstunden
                LabDE025.Text = Format(0, "0.00")
                LabDE050.Text = Format(0, "0.00")
                LabDE100.Text = Format(0, "0.00")
                LabDE200.Text = Format(0, "0.00")

        End Select

    End Sub

#End Region

#Region "PrivateEvents"

    ''' <summary>
    ''' Runs once when the form opens. It marks no type as chosen, takes the user defaults and
    ''' builds the title, then sets either a start date for a new entry or the stored record, and
    ''' finally applies all captions from the language resources.
    ''' </summary>
    Private Sub FrmEditWorktime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Day-Typ ID
        MyDayTypId = -1

        ' Daten aus den Usereinstellungen
        MyUserDR = AppDataSet.User.Rows(0)

        ' Überschrift
        MyText = My.Application.Info.Title

        '------------------------------------------------------------------------------------------------------------------------
        ' Neue Arbeitszeit
        '------------------------------------------------------------------------------------------------------------------------
        If MyEditMode = False Then

            ' Überschrift
            MyText += " <" & My.Resources.Language.App_RecordNewHours & ">"

            ' Datum
            If AppDataSet.WorkTime.Count = 0 Then
                ' With no records yet, a new entry starts on the first of the current month;
                ' otherwise it continues on the day after the last stored date. Assigning the
                ' picker raises DtpDate_ValueChanged when the value changes, and that handler
                ' preselects the day type and fills the details.
                DtpDate.Value = DateSerial(Now.Year, Now.Month, 1)
            Else
                DtpDate.Value = GetLastWorktimeDate.AddDays(1)
            End If

            '------------------------------------------------------------------------------------------------------------------------
            ' Arbeitszeit bearbeiten
            '------------------------------------------------------------------------------------------------------------------------
        Else

            ' Edit mode loads the stored row, and the order of steps matters. EnableDaytyp runs
            ' the type's CheckedChanged handler, which overwrites start, end and break with
            ' defaults, so the stored values have to be written only after it.
            Dim Dr As DataRow ' DataRow

            ' Überschrift
            MyText += " <" & My.Resources.Language.App_RecordEditHours & ">"

            ' Arbeitszeiten einlesen
            Dr = AppDataSet.WorkTime.FindByWt_Date(MyEditDate)

            ' Welcher Arbeitstag
            EnableDaytyp(CType(Dr("Wt_DayTyp"), Integer))

            ' Datum
            DtpDate.Value = MyEditDate
            ' The date is the record's key, and SaveEdit looks the row up by MyEditDate, so the
            ' date cannot be changed while editing.
            DtpDate.Enabled = False

            ' Button Neuer Eintrag deaktivieren
            WtbSaveNew.Visible = False

            ' Arbeitsbeginn
            ClFrom.TextTime = Dr("Wt_Begin").ToString

            ' Arbeitsende
            ClEnd.TextTime = Dr("Wt_End").ToString

            ' Pausenzeit
            NudBreakTime.Value = CType(Dr("Wt_Break"), Decimal)

            ' Anmerkungen
            TxtNote.Text = Dr("Wt_Note").ToString

            ' Details einblenden
            ShowDetails()

        End If

        ' Set after both branches so that the title carries the add or edit label.
        Text = MyText

        '------------------------------------------------------------------------------------------------------------------------
        ' Sprache
        '------------------------------------------------------------------------------------------------------------------------
        LabDate.Text = My.Resources.Language.App_Date & ":"
        ' Captions and tooltips only change display text. Setting a checkbox's Text does not raise
        ' CheckedChanged, so none of this triggers a recalculation.
        LabWeekend.Text = My.Resources.Language.App_Weekend
        LabWorktime.Text = My.Resources.Language.App_Worktime & ":"
        LabFrom.Text = My.Resources.Language.App_From & ":"
        LabEnd.Text = My.Resources.Language.App_To & ":"
        LabBreakTime.Text = My.Resources.Language.App_BreakTime & ":"
        LabNote.Text = My.Resources.Language.App_Note & ":"

        LabDDate.Text = My.Resources.Language.App_Date & ":"
        LabDDayType.Text = My.Resources.Language.App_DayType & ":"
        LabDWorktime.Text = My.Resources.Language.App_Worktime & ":"
        LabDOvertime.Text = My.Resources.Language.App_Overtime & ":"
        LabDPercentage.Text = My.Resources.Language.App_Percentage & ":"

        WtbStandard.Text = My.Resources.Language.But_Standard
        WtbStandard.ToolTipText = My.Resources.Language.ToolTip_EnterDefaultValues
        WtbCancel.Text = My.Resources.Language.But_Cancel
        WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow
        WtbSaveClose.Text = My.Resources.Language.But_SaveClose
        WtbSaveClose.ToolTipText = My.Resources.Language.ToolTip_SaveAndClose
        WtbSaveNew.Text = My.Resources.Language.But_SaveNew
        WtbSaveNew.ToolTipText = My.Resources.Language.ToolTip_SaveAndNew
        LlDeleteNote.Text = My.Resources.Language.But_DeleteNote

        GbDetails.Text = My.Resources.Language.App_Details & ":"

        ChbPublicHoliday.Text = My.Resources.Language.App_PublicHoliday
        ChbSaturday.Text = My.Resources.Language.App_Saturday
        ChbSunday.Text = My.Resources.Language.App_Sunday
        ChbOwnHoliday.Text = My.Resources.Language.App_OwnHoliday
        ChbWorkingDay.Text = My.Resources.Language.App_WorkingDay
        ChbHalfDayHoliday.Text = My.Resources.Language.App_HalfDayHoliday
        ChbOneDayHoliday.Text = My.Resources.Language.App_OneDayHoliday
        ChbSpecialLeave.Text = My.Resources.Language.App_SpecialLeave
        ChbSick.Text = My.Resources.Language.App_Sick
        ChbReduceOvertime.Text = My.Resources.Language.App_ReduceOvertime
        ChbShortTimeWork.Text = My.Resources.Language.App_ShortTimeWork

        '------------------------------------------------------------------------------------------------------------------------
        ' Tooltip-Texte
        '------------------------------------------------------------------------------------------------------------------------
        TtEditWorktime.SetToolTip(Me.ChbPublicHoliday, My.Resources.Language.ToolTip_PublicHoliday)
        TtEditWorktime.SetToolTip(Me.ChbSaturday, My.Resources.Language.ToolTip_Saturday)
        TtEditWorktime.SetToolTip(Me.ChbSunday, My.Resources.Language.ToolTip_Sunday)
        TtEditWorktime.SetToolTip(Me.ChbOwnHoliday, My.Resources.Language.ToolTip_OwnHoliday)
        TtEditWorktime.SetToolTip(Me.ChbWorkingDay, My.Resources.Language.ToolTip_WorkingDay)
        TtEditWorktime.SetToolTip(Me.ChbHalfDayHoliday, My.Resources.Language.ToolTip_HalfDayHoliday)
        TtEditWorktime.SetToolTip(Me.ChbOneDayHoliday, My.Resources.Language.ToolTip_OneDayHoliday)
        TtEditWorktime.SetToolTip(Me.ChbSpecialLeave, My.Resources.Language.ToolTip_SpecialLeave)
        TtEditWorktime.SetToolTip(Me.ChbSick, My.Resources.Language.ToolTip_Sick)
        TtEditWorktime.SetToolTip(Me.ChbReduceOvertime, My.Resources.Language.ToolTip_ReduceOvertime)
        TtEditWorktime.SetToolTip(Me.ChbShortTimeWork, My.Resources.Language.ToolTip_ShortTimeWork)

    End Sub

    ' Linien für die Arbeitszeit zeichnen
    Private Sub PanWorkingHours_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanWorkingHours.Paint

        ' Draws two separator lines across the panel at heights 45 and 185, inset 5 pixels on each
        ' side and 2 pixels wide. The Using block disposes the pen after each paint.
        Using Colo As New System.Drawing.Pen(SystemColors.AppWorkspace, 2)
            Dim GR As Graphics = e.Graphics

            ' Linie oberhalb Datum und Arbeitsstunden
            GR.DrawLine(Colo, 5, 45, PanWorkingHours.Width - 5, 45)

            ' Linie oberhalb Anmerkungen
            GR.DrawLine(Colo, 5, 185, PanWorkingHours.Width - 5, 185)

        End Using

    End Sub

    ''' <summary>
    ''' The eleven checkbox handlers share one pattern. When their box becomes checked, they clear
    ''' the other ten boxes, show the matching image and tooltip, set MyDayTypId, reset the times
    ''' and break, and recalculate. Clearing the other boxes raises their handlers too, but those do
    ''' nothing because their boxes are being unchecked.
    ''' </summary>
    Private Sub ChbPublicHoliday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbPublicHoliday.CheckedChanged

        If ChbPublicHoliday.Checked = True Then

            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            ' The image index equals the type id, so MyDayTypImageList must hold its images in id
            ' order.
            PicDayTyp.Image = MyDayTypImageList.Images(0)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_PublicHoliday)
            MyDayTypId = 0

            ' Von-Bis
            ClFrom.TextTime = "0"
            ' Days off start at zero hours but stay editable, because any work entered on such a
            ' day counts fully as overtime.
            ClFrom.Enabled = True
            ClEnd.TextTime = "0"
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = True

            ' Setting the break raises NudBreakTime_ValueChanged only if the value changed. This
            ' explicit call also covers the case where it was already 0.
            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the public holiday handler, with id 1.
    ''' </summary>
    Private Sub ChbSaturday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbSaturday.CheckedChanged

        If ChbSaturday.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(1)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_Saturday)
            MyDayTypId = 1

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = True
            ClEnd.TextTime = "0"
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = True

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 2.
    ''' </summary>
    Private Sub ChbSunday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbSunday.CheckedChanged

        If ChbSunday.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(2)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_Sunday)
            MyDayTypId = 2

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = True
            ClEnd.TextTime = "0"
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = True

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 3, for a date listed in OwnHolidays.
    ''' </summary>
    Private Sub ChbOwnHoliday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbOwnHoliday.CheckedChanged

        If ChbOwnHoliday.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(3)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_OwnHoliday)
            MyDayTypId = 3

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = True
            ClEnd.TextTime = "0"
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = True

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Working day: start and end come from the user's defaults, using the Friday pair when the
    ''' picked date is a Friday, and the break comes from the default break.
    ''' </summary>
    Private Sub ChbWorkingDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbWorkingDay.CheckedChanged

        If ChbWorkingDay.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(4)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_WorkingDay)
            MyDayTypId = 4

            If Not DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then
                ' Von-Bis Arbeitstag
                ClFrom.TextTime = MyUserDR("User_WorkStart").ToString
                ClEnd.TextTime = MyUserDR("User_WorkEnd").ToString
            Else
                ' Von-Bis Freitag
                ClFrom.TextTime = MyUserDR("User_WorkStartF").ToString
                ClEnd.TextTime = MyUserDR("User_WorkEndF").ToString
            End If
            ClFrom.Enabled = True
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = CType(MyUserDR("User_BreakTime"), Decimal)
            NudBreakTime.Enabled = True

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Half day off: the start is the default start, and the end is computed as the start plus half
    ''' of the net default day.
    ''' </summary>
    Private Sub ChbHalfDayHoliday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbHalfDayHoliday.CheckedChanged

        If ChbHalfDayHoliday.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(5)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_HalfDayHoliday)
            MyDayTypId = 5

            If Not DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then
                ' Zeitdifferenz in Minuten
                Dim Diff As Long
                ' Net default day in minutes: the span from start to end, minus the default break
                ' converted from hours to minutes. For example, if the defaults convert to 07:00
                ' and 16:00 with a break of 1.0, Diff is 540 - 60 = 480, and half of it, 240
                ' minutes, puts the end at 11:00.
                Diff = DateDiff(DateInterval.Minute, _
                                CType(GetTimeString(CType(MyUserDR("User_WorkStart"), Integer)), Date), _
                                CType(GetTimeString(CType(MyUserDR("User_WorkEnd"), Integer)), Date))
                Diff = Diff - Convert.ToInt64(CDec(MyUserDR("User_BreakTime")) * 60D) ' Minus Pausenzeit
                ' Von
                ClFrom.TextTime = MyUserDR("User_WorkStart").ToString
                ' Bis: Ausrechnen da halber Tag
                ClEnd.Text = DateAdd(DateInterval.Minute, Diff / 2, CType(GetTimeString(CType(MyUserDR("User_WorkStart"), Integer)), Date)).ToShortTimeString
            Else
                ' Zeitdifferenz in Minuten
                Dim Diff As Long
                ' Same computation with the Friday start and end.
                Diff = DateDiff(DateInterval.Minute, _
                                CType(GetTimeString(CType(MyUserDR("User_WorkStartF"), Integer)), Date), _
                                CType(GetTimeString(CType(MyUserDR("User_WorkEndF"), Integer)), Date))
                Diff = Diff - Convert.ToInt64(CDec(MyUserDR("User_BreakTime")) * 60D) ' Minus Pausenzeit
                ' Von
                ClFrom.TextTime = MyUserDR("User_WorkStartF").ToString
                ' Bis: Ausrechnen da halber Tag
                ClEnd.Text = DateAdd(DateInterval.Minute, Diff / 2, CType(GetTimeString(CType(MyUserDR("User_WorkStartF"), Integer)), Date)).ToShortTimeString
            End If
            ClFrom.Enabled = True
            ClEnd.Enabled = True

            ' Pausenzeit
            NudBreakTime.Value = 0
            ' The break stays at 0 because the computed end already covers exactly half the net
            ' day. The worked hours then equal half the normal day, for example 4.00 against 8.00
            ' / 2, and ShowDetails reports 0.00 overtime.
            NudBreakTime.Enabled = True

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Full day off: the times and break are zeroed and disabled, so no hours can be entered. Ids
    ''' 7, 8, 9 and 10 follow the same pattern.
    ''' </summary>
    Private Sub ChbOneDayHoliday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbOneDayHoliday.CheckedChanged

        If ChbOneDayHoliday.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(6)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_OneDayHoliday)
            MyDayTypId = 6

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = False
            ClEnd.TextTime = "0"
            ClEnd.Enabled = False

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = False

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 7; the hours are locked at zero.
    ''' </summary>
    Private Sub ChbSpecialLeave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbSpecialLeave.CheckedChanged

        If ChbSpecialLeave.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(7)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_SpecialLeave)
            MyDayTypId = 7

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = False
            ClEnd.TextTime = "0"
            ClEnd.Enabled = False

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = False

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 8; the hours are locked at zero.
    ''' </summary>
    Private Sub ChbSick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbSick.CheckedChanged

        If ChbSick.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbReduceOvertime.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(8)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_Sick)
            MyDayTypId = 8

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = False
            ClEnd.TextTime = "0"
            ClEnd.Enabled = False

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = False

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 9. The hours are locked at zero, and ShowDetails books the negative
    ''' normal day as overtime.
    ''' </summary>
    Private Sub ChbReduceOvertime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbReduceOvertime.CheckedChanged

        If ChbReduceOvertime.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbShortTimeWork.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(9)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_ReduceOvertime)
            MyDayTypId = 9

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = False
            ClEnd.TextTime = "0"
            ClEnd.Enabled = False

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = False

            ShowDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same pattern with id 10; the hours are locked at zero.
    ''' </summary>
    Private Sub ChbShortTimeWork_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbShortTimeWork.CheckedChanged

        If ChbShortTimeWork.Checked = True Then

            ChbPublicHoliday.Checked = False
            ChbSaturday.Checked = False
            ChbSunday.Checked = False
            ChbOwnHoliday.Checked = False
            ChbWorkingDay.Checked = False
            ChbHalfDayHoliday.Checked = False
            ChbOneDayHoliday.Checked = False
            ChbSpecialLeave.Checked = False
            ChbSick.Checked = False
            ChbReduceOvertime.Checked = False

            PicDayTyp.Image = MyDayTypImageList.Images(10)
            TtEditWorktime.SetToolTip(PicDayTyp, My.Resources.Language.App_ShortTimeWork)
            MyDayTypId = 10

            ' Von-Bis
            ClFrom.TextTime = "0"
            ClFrom.Enabled = False
            ClEnd.TextTime = "0"
            ClEnd.Enabled = False

            ' Pausenzeit
            NudBreakTime.Value = 0
            NudBreakTime.Enabled = False

            ShowDetails()

        End If

    End Sub

    ' Datum wurde verändert
    Private Sub DtpDate_ValueChanged(sender As Object, e As EventArgs) Handles DtpDate.ValueChanged

        ' Preselects the day type from the new date. A public holiday takes precedence, then
        ' Saturday, Sunday and own holidays; otherwise all weekday types are offered. Both holiday
        ' lookups use the picker value as their key.
        Dim Ph As DsWorktime.PubHolidayRow ' DataRow public Holidays
        Dim Oh As DataRow ' DataRow own holidays

        ' Feiertagsdaten bereitstellen
        Ph = AppDataSet.PubHoliday.FindByPh_Date(DtpDate.Value)
        Oh = AppDataSet.OwnHolidays.FindByOh_Date(DtpDate.Value)
        If Not Ph Is Nothing Then ' Gesetzlicher Feiertag

            ' Checking the box runs its handler only if the box was not already checked, so the
            ' times are reset only when the type actually changes. With AutoCheck off a click
            ' cannot uncheck the box, and all other types are disabled.
            ChbPublicHoliday.Checked = True
            ChbPublicHoliday.AutoCheck = False
            ChbPublicHoliday.Enabled = True

            ChbSaturday.Enabled = False
            ChbSunday.Enabled = False
            ChbOwnHoliday.Enabled = False
            ChbWorkingDay.Enabled = False
            ChbHalfDayHoliday.Enabled = False
            ChbOneDayHoliday.Enabled = False
            ChbSpecialLeave.Enabled = False
            ChbSick.Enabled = False
            ChbReduceOvertime.Enabled = False
            ChbShortTimeWork.Enabled = False

        Else
            ' Weekend: the matching weekend box is checked, and only it and public holiday stay
            ' selectable. The AutoCheck lock left by a holiday date is lifted first.
            If DtpDate.Value.DayOfWeek = DayOfWeek.Saturday Then ' Samstag

                ChbPublicHoliday.AutoCheck = True

                ChbPublicHoliday.Enabled = True
                ChbSaturday.Checked = True
                ChbSaturday.Enabled = True
                ChbSunday.Enabled = False
                ChbOwnHoliday.Enabled = False
                ChbWorkingDay.Enabled = False
                ChbHalfDayHoliday.Enabled = False
                ChbOneDayHoliday.Enabled = False
                ChbSpecialLeave.Enabled = False
                ChbSick.Enabled = False
                ChbReduceOvertime.Enabled = False
                ChbShortTimeWork.Enabled = False

            ElseIf DtpDate.Value.DayOfWeek = DayOfWeek.Sunday Then ' Sonntag

                ChbPublicHoliday.AutoCheck = True

                ChbPublicHoliday.Enabled = True
                ChbSaturday.Enabled = False
                ChbSunday.Checked = True
                ChbSunday.Enabled = True
                ChbOwnHoliday.Enabled = False
                ChbWorkingDay.Enabled = False
                ChbHalfDayHoliday.Enabled = False
                ChbOneDayHoliday.Enabled = False
                ChbSpecialLeave.Enabled = False
                ChbSick.Enabled = False
                ChbReduceOvertime.Enabled = False
                ChbShortTimeWork.Enabled = False

            ElseIf Not Oh Is Nothing Then ' Eigener Feiertag

                ' Own holiday: this branch is reached only on a weekday, because Saturday and
                ' Sunday are tested first.
                ChbPublicHoliday.AutoCheck = True

                ChbPublicHoliday.Enabled = True
                ChbSaturday.Enabled = False
                ChbSunday.Enabled = False
                ChbOwnHoliday.Checked = True
                ChbOwnHoliday.Enabled = True
                ChbWorkingDay.Enabled = False
                ChbHalfDayHoliday.Enabled = False
                ChbOneDayHoliday.Enabled = False
                ChbSpecialLeave.Enabled = False
                ChbSick.Enabled = False
                ChbReduceOvertime.Enabled = False
                ChbShortTimeWork.Enabled = False

            Else ' Kein Arbeitsfreier Tag

                ' Ordinary weekday: the weekend boxes are cleared and locked, and all other types
                ' become selectable.
                ChbPublicHoliday.AutoCheck = True

                ChbPublicHoliday.Enabled = True
                ' Only the weekend boxes are unchecked here. A type chosen for the previous date,
                ' such as own holiday or public holiday, stays selected together with its
                ' MyDayTypId; an unchecked weekend type leaves no type chosen.
                If ChbSaturday.Checked OrElse ChbSunday.Checked Then MyDayTypId = -1
                ChbSaturday.Checked = False
                ChbSaturday.Enabled = False
                ChbSunday.Checked = False
                ChbSunday.Enabled = False
                ChbOwnHoliday.Enabled = True
                ChbWorkingDay.Enabled = True
                ChbHalfDayHoliday.Enabled = True
                ChbOneDayHoliday.Enabled = True
                ChbSpecialLeave.Enabled = True
                ChbSick.Enabled = True
                ChbReduceOvertime.Enabled = True
                ChbShortTimeWork.Enabled = True

            End If
        End If

        ' Recalculates even when no checkbox changed, because the week number, the weekday and the
        ' Friday defaults depend on the date.
        ShowDetails()

    End Sub

    Private Sub ClFrom_Leave(sender As Object, e As EventArgs) Handles ClFrom.Leave
        ' The times are recalculated when the field is left, not on each keystroke, so the details
        ' update only once focus moves away.
        ShowDetails()
    End Sub

    Private Sub ClEnd_Leave(sender As Object, e As EventArgs) Handles ClEnd.Leave
        ShowDetails()
    End Sub

    Private Sub NudBreakTime_ValueChanged(sender As Object, e As EventArgs) Handles NudBreakTime.ValueChanged
        ShowDetails()
    End Sub

    Private Sub TxtNote_Enter(sender As Object, e As EventArgs) Handles TxtNote.Enter
        ' The suggestion list is rebuilt from GetNoteStringCollection each time the field gets
        ' focus, rather than once at load.
        TxtNote.AutoCompleteCustomSource = GetNoteStringCollection()
    End Sub

    Private Sub LabDEOvertime_TextChanged(sender As Object, e As EventArgs) Handles LabDEOvertime.TextChanged
        ' Negative overtime is shown in red. Text that is not numeric leaves the colour as it was.
        If IsNumeric(LabDEOvertime.Text) Then
            If CType(LabDEOvertime.Text, Single) < 0 Then
                LabDEOvertime.ForeColor = Color.Red
            Else
                LabDEOvertime.ForeColor = SystemColors.ControlText
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in this order: the net hours must be whole quarter hours, a day type must be
    ''' chosen, and then either the edited row is overwritten or, in add mode, the date must not
    ''' already exist. DialogResult OK closes the dialog only after a successful save.
    ''' </summary>
    Private Sub WtbSaveClose_Click(sender As Object, e As EventArgs) Handles WtbSaveClose.Click

        ' Zeiten überprüfen
        If Not CType(TimeDiff(CType(ClFrom.Text, Date), CType(If(ClEnd.Text = "24:00", "00:00", ClEnd.Text), Date), NudBreakTime.Value), Single) Mod 0.25 = 0 Then

            ' Reached when the net hours are not a multiple of 0.25: 8.25 passes, 8.10 fails, and
            ' an end of 24:00 is tested as 00:00. Focus goes back to the start time before the
            ' message is shown.
            ClFrom.Focus()
            MessageBox.Show(My.Resources.Language.Msg_SpecifiedTime, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        ElseIf MyDayTypId = -1 Then
            ' No type chosen means MyDayTypId is still -1, and ShowDetails would then have left
            ' the overtime labels unset.
            MessageBox.Show(My.Resources.Language.Msg_NoDayTtypeSelection_, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf MyEditMode Then ' Editmodus
            ' Edit mode needs no duplicate check, because the date cannot change while editing.
            SaveEdit()
            My.Application.DoEvents()
            DialogResult = DialogResult.OK
        Else ' Hinzufügemodus
            ' A second record for a date that is already stored is refused, since rows are found
            ' by Wt_Date.
            If AppDataSet.WorkTime.FindByWt_Date(DtpDate.Value) Is Nothing Then
                SaveNew()
                ' EditDate now reports the saved date to the caller.
                MyEditDate = DtpDate.Value
                My.Application.DoEvents()
                DialogResult = DialogResult.OK

            Else
                MessageBox.Show(My.Resources.Language.Msg_WorkdayDateExists, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same checks as WtbSaveClose_Click, but it always adds a record; the button is hidden in edit
    ''' mode. After saving, the form stays open on the next day.
    ''' </summary>
    Private Sub WtbSaveNew_Click(sender As Object, e As EventArgs) Handles WtbSaveNew.Click

        ' Zeiten überprüfen
        If Not CType(TimeDiff(CType(ClFrom.Text, Date), CType(If(ClEnd.Text = "24:00", "00:00", ClEnd.Text), Date), NudBreakTime.Value), Single) Mod 0.25 = 0 Then

            ClFrom.Focus()
            MessageBox.Show(My.Resources.Language.Msg_SpecifiedTime, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        ElseIf MyDayTypId = -1 Then
            MessageBox.Show(My.Resources.Language.Msg_NoDayTtypeSelection_, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf AppDataSet.WorkTime.FindByWt_Date(DtpDate.Value) Is Nothing Then
            SaveNew()
            MyEditDate = DtpDate.Value
            My.Application.DoEvents()
            ' Advancing the date raises DtpDate_ValueChanged, which preselects the next day's
            ' type. The note is not cleared and carries over to the next entry.
            DtpDate.Value = DtpDate.Value.AddDays(1)
        Else
            MessageBox.Show(My.Resources.Language.Msg_WorkdayDateExists, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Refills the input fields with the defaults for the chosen type. Types 6 to 10 have no case,
    ''' so for them only the final recalculation runs.
    ''' </summary>
    Private Sub WtbStandard_Click(sender As Object, e As EventArgs) Handles WtbStandard.Click

        ' Anfangs- und Endzeit sowie Pausenzeit gemäß Standardeinstellungen von der Usertabelle übernehmen
        Select Case MyDayTypId
            Case = -1 ' Kein Tagtype ausgewählt
                MessageBox.Show(My.Resources.Language.Msg_NoDayTtypeSelection_, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Arbeitsfreie Tage
            Case 0, 1, 2, 3
                ' Days off are reset to zero hours. For public and own holidays the note is
                ' replaced by the holiday's name when a row exists for the date; otherwise the
                ' note keeps its text.
                ClFrom.TextTime = "0" ' Anfangszeit
                ClEnd.TextTime = "0" ' Endzeit
                NudBreakTime.Value = 0 ' Pausenzeit

                ' Anmerkung: Bei Feiertagen aus der entsprechenden Tabelle lesen
                If MyDayTypId = 0 Then  ' Gesetzlicher Feiertag
                    Dim Dr As DataRow = AppDataSet.PubHoliday.FindByPh_Date(DtpDate.Value)
                    If Not Dr Is Nothing Then TxtNote.Text = Dr("Ph_Name").ToString
                ElseIf MyDayTypId = 3 Then ' Eigener Feiertag
                    Dim Dr As DataRow = AppDataSet.OwnHolidays.FindByOh_Date(DtpDate.Value)
                    If Not Dr Is Nothing Then TxtNote.Text = Dr("Oh_Name").ToString
                End If

                ' Arbeitstag
            Case 4
                If Not DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then
                    ' Arbeitszeiten außer Freitag aus AppDataSet.User
                    ClFrom.TextTime = MyUserDR("User_WorkStart").ToString
                    ClEnd.TextTime = MyUserDR("User_WorkEnd").ToString
                Else
                    ' Arbeitszeiten am Freitag aus AppDataSet.User
                    ClFrom.TextTime = MyUserDR("User_WorkStartF").ToString
                    ClEnd.TextTime = MyUserDR("User_WorkEndF").ToString
                End If
                ' The default break is in hours and is placed into the break field as a Decimal.
                NudBreakTime.Value = CType(MyUserDR("User_BreakTime"), Decimal) ' Pausenzeit

                ' Halber Arbeitstag, hier Ausrechnen da halber Tag
            Case 5
                ' Half day: the same computation as in ChbHalfDayHoliday_CheckedChanged, where the
                ' end is the default start plus half the net default day in minutes.
                If Not DtpDate.Value.DayOfWeek = DayOfWeek.Friday Then
                    Dim Diff As Long
                    Diff = DateDiff(DateInterval.Minute, _
                                    CType(GetTimeString(CType(MyUserDR("User_WorkStart"), Integer)), Date), _
                                    CType(GetTimeString(CType(MyUserDR("User_WorkEnd"), Integer)), Date))
                    Diff = Diff - Convert.ToInt64(CDec(MyUserDR("User_BreakTime")) * 60D) ' Minus Pausenzeit
                    ClFrom.TextTime = MyUserDR("User_WorkStart").ToString
                    ClEnd.Text = DateAdd(DateInterval.Minute, Diff / 2, CType(GetTimeString(CType(MyUserDR("User_WorkStart"), Integer)), Date)).ToShortTimeString
                Else
                    Dim Diff As Long
                    Diff = DateDiff(DateInterval.Minute, _
                                    CType(GetTimeString(CType(MyUserDR("User_WorkStartF"), Integer)), Date), _
                                    CType(GetTimeString(CType(MyUserDR("User_WorkEndF"), Integer)), Date))
                    Diff = Diff - Convert.ToInt64(CDec(MyUserDR("User_BreakTime")) * 60D) ' Minus Pausenzeit
                    ClFrom.TextTime = MyUserDR("User_WorkStartF").ToString
                    ClEnd.Text = DateAdd(DateInterval.Minute, Diff / 2, CType(GetTimeString(CType(MyUserDR("User_WorkStartF"), Integer)), Date)).ToShortTimeString
                End If
                ' The break is 0 for the same reason as in the half-day checkbox handler: the
                ' computed end already yields half the net day.
                NudBreakTime.Value = 0 ' Pausenzeit

        End Select

        ' ClFrom and ClEnd recalculate only on Leave, so this call makes the details follow the
        ' new times at once.
        ShowDetails()

    End Sub

    Private Sub LlDeleteNote_Click(sender As Object, e As EventArgs) Handles LlDeleteNote.Click
        Me.TxtNote.Clear()
        ' Clears the note and puts the cursor back into it; when focus moves there, TxtNote_Enter
        ' also rebuilds the suggestion list.
        Me.TxtNote.Focus()
    End Sub

#End Region

End Class
