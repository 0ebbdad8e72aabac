' Converts an amount in a foreign currency into euros, using daily rates read as XML in a
' background worker. Load fills the country combo box from the expense-rates table and starts the
' worker. The worker builds DtExchangeRates, and its completion calls CountryChanged, which fills
' the currency, date and rate labels and then calls ConvertAmount. DtExchangeRates is shared
' between the worker thread and the UI handlers, so each handler that reads it checks IsBusy
' first, and the form cannot close while the download runs.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Net
Imports System.Xml

Public Class FrmExchangeRates

    ''' <summary>
    ''' Must be set before the form loads, because Load reads CurrentCountryId to preselect the
    ''' entry; 0 means no preselection.
    ''' </summary>
    Public WriteOnly Property CountryId As Integer
        Set(value As Integer)
            CurrentCountryId = value
        End Set
    End Property

    Dim DvChargesRate As DataView
    ''' <summary>
    ''' Kennung des in der CmbChargesRates angezeichten Lands
    ''' </summary>
    Dim CurrentCountryId As Integer
    ''' <summary>
    ''' Datatable für die Wechselkurse EUR zu den verfügbaren Währungen
    ''' </summary>
    Dim DtExchangeRates As DataTable


#Region "Form"

    Private Sub FrmExchangeRates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Language.But_ExchangeRateCalculator
        Me.Location = My.Settings.FrmExchangeRates_Location

        LabCurrency.Text = My.Resources.Language.App_Currency & ":"
        LabCourseDate.Text = My.Resources.Language.App_CourseDate & ":"
        LabRate.Text = My.Resources.Language.App_Course & ":"
        LabAmount.Text = My.Resources.Language.App_Amount & ":"

        LabCurrencyValue.Text = ""
        LabCourseDateValue.Text = ""
        LabRateValue.Text = ""
        LabAmountValue.Text = "??"


        WtbClose.Text = My.Resources.Language.But_Close
        WtbClose.ToolTipText = My.Resources.Language.ToolTip_ShootExchange
        WtbCopy.Text = My.Resources.Language.But_Copy
        WtbCopy.ToolTipText = My.Resources.Language.ToolTip_EuroToClipboard

        ' Euro rows are filtered out, so the list holds only foreign currencies, sorted by
        ' country.
        DvChargesRate = New DataView With {
                            .Table = AppDataSet.ExpenseRates,
                            .Sort = "Ex_Country",
                            .RowFilter = "Ex_Currency NOT='EUR'"
                        }
        With CmbChargesRates
            .DropDownHeight = 200
            .DataSource = DvChargesRate
            .DisplayMember = "Ex_Country"
            .ValueMember = "Ex_Id"

            ' A country whose currency is EUR is not in the filtered view, so, as with 0, the
            ' first entry is shown instead; CShort matches the Short type that FindByEx_Id uses
            ' for Ex_Id.
            If Not CurrentCountryId.Equals(0) Then
                If Not AppDataSet.ExpenseRates.FindByEx_Id(CurrentCountryId)("Ex_Currency").ToString = "EUR" Then
                    .SelectedValue = CShort(CurrentCountryId)
                Else
                    .SelectedIndex = 0
                End If
            Else
                .SelectedIndex = 0
            End If
        End With

        ' The labels stay blank until the download ends, when RunWorkerCompleted calls
        ' CountryChanged.
        BgwExchangeRates.RunWorkerAsync()
    End Sub

    Private Sub FrmExchangeRates_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics

        Dim WorkspacePen As New Pen(System.Drawing.SystemColors.AppWorkspace, 2)

        ' Three horizontal separators at fixed heights, each ending 28 pixels short of the form's
        ' outer width.
        g.DrawLine(WorkspacePen, 12, 52, Me.Width - 28, 52)
        g.DrawLine(WorkspacePen, 12, 154, Me.Width - 28, 154)
        g.DrawLine(WorkspacePen, 12, 192, Me.Width - 28, 192)
        WorkspacePen.Dispose()
    End Sub

    Private Sub FrmExchangeRates_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub FrmExchangeRates_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The worker assigns and fills DtExchangeRates, which FormClosed disposes, so the form
        ' stays open until the worker finishes.
        e.Cancel = BgwExchangeRates.IsBusy
    End Sub

    Private Sub FrmExchangeRates_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.FrmExchangeRates_Location = Me.Location
        DvChargesRate.Dispose()
        DtExchangeRates?.Dispose()
    End Sub

#End Region

#Region "CmbChargesRate"

    ''' <summary>
    ''' Fires only on user choices, not when Load sets the selection, so the first fill of the
    ''' labels comes from RunWorkerCompleted.
    ''' </summary>
    Private Sub CmbChargesRates_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbChargesRates.SelectionChangeCommitted
        CountryChanged()
    End Sub

    Private Sub CountryChanged()
        With AppDataSet.ExpenseRates.FindByEx_Id(CShort(CmbChargesRates.SelectedValue))
            LabCurrencyValue.Text = .Item("Ex_Currency").ToString.Trim
        End With
        ' Without a finished, non-empty rate table, the date and rate stay blank; the currency
        ' label is still set because ConvertAmount filters by it.
        If IsNothing(DtExchangeRates) OrElse BgwExchangeRates.IsBusy OrElse DtExchangeRates.Rows.Count.Equals(0) Then
            LabCourseDateValue.Text = String.Empty
            LabRateValue.Text = String.Empty
        Else
            Dim DrFoundCurrencies() As DataRow
            DrFoundCurrencies = DtExchangeRates.Select("Currency='" & LabCurrencyValue.Text & "'")
            If Not DrFoundCurrencies.Length.Equals(0) Then
                Try
                    ' MyDate holds text written with the current culture, so CDate reads it back
                    ' with that same culture.
                    LabCourseDateValue.Text = CDate(DrFoundCurrencies(0)("MyDate")).ToShortDateString
                    Dim CourseString As String = "1 " & LabCurrencyValue.Text & " = "
                    ' Rates are units of the currency per euro, so the inverse is the euro value
                    ' of one unit: a rate of 1.25 shows "= 0.8 €". A zero or unreadable rate
                    ' throws and lands in the Catch, which blanks both labels.
                    Dim Rate As Decimal = 1 / Convert.ToDecimal(DrFoundCurrencies(0)("Rate").ToString)
                    CourseString = CourseString & Format(Rate, "0.###### €")
                    LabRateValue.Text = CourseString
                Catch
                    LabCourseDateValue.Text = String.Empty
                    LabRateValue.Text = String.Empty
                End Try
            Else
                LabCourseDateValue.Text = String.Empty
                LabRateValue.Text = String.Empty
            End If
        End If
        ConvertAmount()
    End Sub

#End Region

#Region "NudAmount"

    Private Sub NudAmount_ValueChanged(sender As Object, e As EventArgs) Handles NudAmount.ValueChanged
        ConvertAmount()
    End Sub

    Private Sub ConvertAmount()
        ' "??" marks that no euro amount is available; WtbCopy_Click relies on the missing "€" to
        ' skip copying.
        If IsNothing(DtExchangeRates) OrElse BgwExchangeRates.IsBusy Then
            LabAmountValue.Text = "??"
            Exit Sub
        End If
        Dim DrFoundCurrencies() As DataRow
        DrFoundCurrencies = DtExchangeRates.Select("Currency='" & LabCurrencyValue.Text & "'")
        If Not DrFoundCurrencies.Length.Equals(0) Then
            Try
                ' Value * 1 is evaluated first, so 100 at a rate of 1.25 gives 100 / 1.25 = 80,
                ' shown as "80.00 €" with the current culture's decimal separator.
                Dim ConvertedAmount As Decimal = NudAmount.Value * 1 / CDec(DrFoundCurrencies(0)("Rate").ToString)
                LabAmountValue.Text = Format(ConvertedAmount, "0.00 €")
            Catch
                LabAmountValue.Text = "??"
            End Try
        Else
            LabAmountValue.Text = "??"
        End If
    End Sub

#End Region

#Region "WtbCopy"

    Private Sub WtbCopy_Click(sender As Object, e As EventArgs) Handles WtbCopy.Click
        If BgwExchangeRates.IsBusy Then
            Exit Sub
        End If

        ' Only text produced by a successful conversion contains "€", so the "??" placeholder is
        ' never copied.
        If Not InStr(LabAmountValue.Text, "€").Equals(0) Then
            Clipboard.Clear()
            Clipboard.SetText(LabAmountValue.Text)
        End If

    End Sub

#End Region

#Region "WtbClose"

    Private Sub WtbClose_Click(sender As Object, e As EventArgs) Handles WtbClose.Click
        Me.Close()
    End Sub

#End Region

#Region "BgwExchangeRates"

    Private Sub BgwExchangeRates_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgwExchangeRates.DoWork
        Dim XtrReader As XmlTextReader = Nothing

        ' A new table is built on each run; UI code reads it only while the worker is not busy.
        DtExchangeRates = New DataTable

        With DtExchangeRates
            .Columns.Add(New DataColumn("MyDate", Type.GetType("System.String")))
            .Columns.Add(New DataColumn("Currency", Type.GetType("System.String")))
            .Columns.Add(New DataColumn("Rate", Type.GetType("System.Decimal")))
        End With

        Dim CurrentDate As Date
        Dim CurrentCurrency As String
        Dim CurrentRate As Decimal

        ' If the reader cannot be created, it stays Nothing, and the first Read below throws, so
        ' the outer Catch also sets Cancel.
        Try
            XtrReader = New XmlTextReader(My.Settings.OnlineExchangeRates)
        Catch ex As WebException
            e.Cancel = True
        Catch ex As Exception
            e.Cancel = True
        End Try

        ' This is the date for rates that come before any time attribute.
        CurrentDate = Date.Now
        Try
            While XtrReader.Read
                ' Skips nameless nodes such as text.
                If Not XtrReader.Name = "" Then
                    For i As Integer = 0 To XtrReader.AttributeCount - 1
                        With XtrReader
                            ' A Cube with one attribute sets the date for the rates that follow
                            ' it; a Cube with two attributes becomes a row holding its currency,
                            ' its rate and the last date seen. Once MoveToAttribute runs, the
                            ' reader's Name is the attribute's name, so this check matches only on
                            ' the loop's first pass.
                            If .Name = "Cube" Then
                                If .AttributeCount = 1 Then
                                    .MoveToAttribute("time")
                                    CurrentDate = Date.Parse(.Value)
                                End If
                                If .AttributeCount = 2 Then
                                    .MoveToAttribute("currency")
                                    CurrentCurrency = .Value
                                    .MoveToAttribute("rate")
                                    ' Under de-DE, the dot is swapped for a comma, so "1.0832"
                                    ' parses as 1.0832 in that culture; other cultures parse the
                                    ' original text with the invariant culture.
                                    If CultureInfo.CurrentCulture.Name = "de-DE" Then
                                        CurrentRate = Decimal.Parse(.Value.Replace(".", ","))
                                    Else
                                        CurrentRate = Decimal.Parse(.Value, CultureInfo.InvariantCulture)
                                    End If

                                    Dim NewRow As DataRow = DtExchangeRates.NewRow
                                    ' The Date goes into a String column and is stored there as
                                    ' text.
                                    NewRow("MyDate") = CurrentDate
                                    NewRow("Currency") = CurrentCurrency
                                    NewRow("Rate") = CurrentRate
                                    DtExchangeRates.Rows.Add(NewRow)

                                End If
                                .MoveToNextAttribute()
                            End If
                        End With
                    Next
                End If

            End While
        Catch ex As Exception
            ' Any read or parse error marks the run as cancelled; rows read before the error stay
            ' in the table.
            e.Cancel = True
        Finally
            XtrReader?.Close()
        End Try
    End Sub

    Private Sub BgwExchangeRates_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BgwExchangeRates.RunWorkerCompleted
        ' The labels are filled from whatever rows the table holds. On cancel, the table is then
        ' dropped, so later ConvertAmount calls show "??" and later CountryChanged calls blank the
        ' date and rate.
        CountryChanged()
        If e.Cancelled Then
            DtExchangeRates = Nothing
        End If
    End Sub

#End Region

End Class
