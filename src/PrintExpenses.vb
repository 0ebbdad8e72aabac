' Prints a monthly expense report on landscape pages through a PrintDocument, either straight to
' the printer or through a preview window. Callers set Month, Year and PrintPreview, or pass all
' three to the three-argument PrintReport, and then PrintReport hands off to ShowPrinterDialog.
' BeginPrint applies the shared printer settings and marks a new job. PrintPage then draws page
' one, a day-by-day grid of Expenses rows with month totals and a summary footer. When the month
' has Documents rows, PrintPage also draws a second page listing them. All figures come from the
' AppDataSet tables User, Expenses and Documents, read with DataTable.Select and Compute, and the
' static Page counter and the NewPrintJob flag carry the page position from one PrintPage call to
' the next.
Imports System.Drawing.Printing

''' <summary>
''' An instance can print many times; each job reads PrintMonth and PrintYear while its pages are
''' drawn, so changing Month or Year between jobs changes what the next job shows.
''' </summary>
Public Class PrintExpenses

    'Objektvariablen
    Dim PrintMonth As Integer
    ''' <summary>
    ''' Report month and year; PrintPage reads both on every page to build the heading text and the
    ''' inclusive date range used to filter Expenses and Documents.
    ''' </summary>
    Dim PrintYear As Integer

    'Einstellung, ob eine Printvorschau gedruckt werden soll oder nicht
    Dim MyPrintPreview As Boolean

    'Definition eines Printpreview
    Dim PPD As PrintPreviewDialog

    ''' <summary>
    ''' WithEvents connects BeginPrint and PrintPage below to this one document object, which is
    ''' reused for every job and is also handed to the preview dialog.
    ''' </summary>
    Private WithEvents PDc As New Printing.PrintDocument

    'Kennzeichen für den Beginn eines neuen Druckauftrags
    Dim NewPrintJob As Boolean

    ''' <summary>
    ''' gibt den Wert der Eigenschaft für PrintPreview aus
    ''' bzw. legt ihn fest
    ''' </summary>
    ''' <value>boolean (true = Printvorschau wird angezeigt; false = Printvorschau wird nicht angezeigt)</value>
    ''' <returns>boolean (true = Printvorschau wird angezeigt; false = Printvorschau wird nicht angezeigt)</returns>
    ''' <remarks></remarks>
    Public Property PrintPreview() As Boolean
        Get
            Return MyPrintPreview
        End Get
        Set(ByVal value As Boolean)
            ' Read only by ShowPrinterDialog when a report is started, so changing it while a job
            ' runs has no effect on that job.
            MyPrintPreview = value
        End Set
    End Property

    ''' <summary>
    ''' gibt den Wert der Eigenschaft für PrintMonth aus
    ''' bzw. legt ihn fest
    ''' </summary>
    ''' <value>integer</value>
    ''' <returns>integer</returns>
    ''' <remarks></remarks>
    Public Property Month() As Integer
        Get
            Return PrintMonth
        End Get
        Set(ByVal value As Integer)
            ' Stored without a range check; PrintPage passes it to MonthName, which raises
            ' ArgumentException outside 1 to 13, and to DateSerial, which rolls over silently, so
            ' the default 0 must be replaced before printing.
            PrintMonth = value
        End Set
    End Property

    ''' <summary>
    ''' gibt den Wert der Eigenschaft für PrintYear aus
    ''' bzw. legt ihn fest
    ''' </summary>
    ''' <value>integer</value>
    ''' <returns>integer</returns>
    ''' <remarks></remarks>
    Public Property Year() As Integer
        Get
            Return PrintYear
        End Get
        Set(ByVal value As Integer)
            ' Stored without a range check and used only in the heading text and in the DateSerial
            ' calls that build the report's date range.
            PrintYear = value
        End Set
    End Property

    ''' <summary>
    ''' Sub zum Drucken eines Berichtes
    ''' Daten sind bereits als Objekteigenschaften festgelegt
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintReport()

        'Printer auswählen
        Me.ShowPrinterDialog()

    End Sub

    ''' <summary>
    ''' Sub zum Drucken eines Berichtes
    ''' Übergabeparameter sind zum Monat, Jahr und Ausgabeart
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintReport(ByVal Month As Integer, ByVal Year As Integer, ByVal PrintReport As Boolean)

        'Day & Month
        Me.PrintMonth = Month
        ' The arguments overwrite the stored values, so a later call to the parameterless
        ' PrintReport reuses this month, year and preview choice.
        Me.PrintYear = Year

        'PrintPreview
        Me.MyPrintPreview = PrintReport

        'Printer auswählen
        Me.ShowPrinterDialog()

    End Sub

    ''' <summary>
    ''' Sub zum Drucken eines Berichtes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowPrinterDialog()

        'Drucken mit Printvorschau
        If Me.MyPrintPreview Then

            'Neue Instanz des PrintPreviewDialogs anlegen
            Me.PPD = New PrintPreviewDialog() With {.Document = Me.PDc, .StartPosition = FormStartPosition.CenterParent}
            ' A new dialog is built for each preview, opening at 1000 by 780 pixels and centred on
            ' its parent form.
            Me.PPD.Size = New System.Drawing.Size(1000, 780)
            ' When preview is off, the Else branch calls PDc.Print and runs the job directly with
            ' the settings that BeginPrint applies; no printer selection dialog is shown on either
            ' path.
            Me.PPD.ShowIcon = False

            'Printvorschau Einstellungen festlegen
            Me.PPD.UseAntiAlias = True
            ' Keeps the user from shrinking the preview window below 600 by 500 pixels.
            Me.PPD.MinimumSize = New Size(600, 500)

            'PrintPreviewDialog anzeigen
            Me.PPD.ShowDialog()
            ' ShowDialog blocks until the preview closes; meanwhile the preview renders the pages
            ' through the same BeginPrint and PrintPage handlers, and printing from the preview
            ' window runs the job again. Dispose then frees the dialog before the next preview
            ' builds a new one.
            Me.PPD.Dispose()

        Else

            'Druckvorgang starten
            Me.PDc.Print()

        End If

    End Sub

    ''' <summary>
    ''' Ereignis beim Anlegen eines Printdokumentes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PDc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PDc.BeginPrint

        'Allgemeine Printereinstellungen
        With Me.PDc
            ' The job name shown for the print job is the application's assembly title.
            .DocumentName = My.Application.Info.Title
            ' The shared AppPrinterSetting object replaces the document's printer settings at the
            ' start of every job, preview renders included; landscape is set afterwards on the
            ' document's default page settings.
            .PrinterSettings = AppPrinterSetting
            ' The fixed column boundaries on page one reach 1040 units right of the left margin,
            ' which needs the long edge of the paper to run horizontally.
            .DefaultPageSettings.Landscape = True
        End With
        ' BeginPrint runs before the first PrintPage of every job, so this flag reliably tells
        ' PrintPage that the coming page is the first one.
        Me.NewPrintJob = True

    End Sub

    ''' <summary>
    ''' Ereignis zum Zeichnen der einzelnen Druckseiten
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PDc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDc.PrintPage

        ' Static keeps the page counter across PrintPage calls of this object and across jobs.
        ' Each job starts on page one because BeginPrint marks a new job and the counter is
        ' set back to 1 here. It also stays 1 when page one ends without a second page, which
        ' happens only when the month has no Documents rows.
        Static Page As Integer = 1
        ' Branches on the page number: page one draws the expense grid, and any later call draws
        ' the document list and ends the job.
        If Me.NewPrintJob Then
            Page = 1
            ' Cleared at once, so later pages of the same job keep the value that page one
            ' advanced the counter to.
            Me.NewPrintJob = False
        End If

        'die aktuelle Graphic
        Dim Grafic As Graphics = e.Graphics

        'Stift festlegen (Linien)
        Dim LinePen As New Pen(Color.Black, 0.5)
        ' Pens, fonts and brushes are created fresh on every PrintPage call and released at the
        ' end of the handler; sizes and positions are in the page Graphics units, which for
        ' printing default to hundredths of an inch.
        Dim PenBoldFrame As New Pen(Color.Black, 1.5)

        'die zu verwendenden Schriftarten
        Dim FontFormUserNormal As New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        ' By use: the User fonts carry the row values and totals and set the grid row height, the
        ' Report fonts carry the page-one headings, the External fonts carry page two and the
        ' footer summary, and the Header fonts carry the title lines.
        Dim FontFormUserBold As New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Dim FontFormReportNormal As New Drawing.Font("Microsoft Sans Serif", 9, FontStyle.Regular)
        Dim FontFormReportItalic As New Drawing.Font("Microsoft Sans Serif", 9, FontStyle.Italic)
        Dim FontFormExternalNormal As New Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        Dim FontFormExternalBold As New Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Bold)
        Dim FontFormHeaderNormal As New Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Regular)
        Dim FontFormHeaderBig As New Drawing.Font("Microsoft Sans Serif", 18, FontStyle.Regular)

        'die zu verwendenden Brushes
        Dim BrushBlack As New SolidBrush(Color.Black)
        ' Blue is used only for the payback label and amount in the footer of page one.
        Dim BrushBlue As New SolidBrush(Color.Blue)

        'Abstand oben und links -> Mindestabstand der Drucker ermitteln!
        'x -> Abstand links; y -> Abstand oben
        Dim MarginLeft As Single = e.PageSettings.HardMarginX
        ' Every coordinate below is offset from these hard margins reported by the printer, so the
        ' frame and all columns shift with them.
        Dim MarginTop As Single = e.PageSettings.HardMarginY

        'Weitere Variablen, die zum positionieren von Elementen auf der Papierseite gebraucht werden
        Dim Printable As RectangleF = GetPrintableArea(e.PageSettings)
        ' GetPrintableArea supplies the area for these page settings; its Height minus both X
        ' margins becomes the horizontal extent of the frame, and its Width minus both Y margins
        ' the vertical extent, as the DrawRectangle calls below use them.
        Dim PrintHeight As Single = (Printable.Height - (MarginLeft * 2))
        Dim PrintWidth As Single = (Printable.Width - (MarginTop * 2))

        'Hilfsvariablen, die die Druckbaren Bereiche verwalten werden
        Dim YPosition As Single
        ' On page one XPosition holds a Y value, the bottom edge of the table grid, not a
        ' horizontal position.
        Dim XPosition As Single

        'Ab hier erfolgen die Zeichnungen im Ereignis des Printdocumentes
        If Page = 1 Then

            'die Array's für die Zellgrenzempositionen
            Dim ArrayCellWidth() As Single = New Single() { _
                                MarginLeft, _
                                MarginLeft + 30, _
                                MarginLeft + 65, _
                                MarginLeft + 100, _
                                MarginLeft + 345, _
                                MarginLeft + 410, _
                                MarginLeft + 475, _
                                MarginLeft + 540, _
                                MarginLeft + 605, _
                                MarginLeft + 670, _
                                MarginLeft + 735, _
                                MarginLeft + 800, _
                                MarginLeft + 865, _
                                MarginLeft + 920, _
                                MarginLeft + 975, _
                               MarginLeft + 1040, _
                               MarginLeft + PrintHeight}

            'Hintergrund-Gitter mit Außenrahmen drucken
            Grafic.DrawRectangle(LinePen, MarginLeft, MarginTop, PrintHeight, PrintWidth)

            'Startposition oben neu bestimmen
            YPosition = MarginTop + 1

            'Userdaten ausgeben
            Dim MyUserData As String = "Spesenabrechnung / Expense Report " & AppDataSet.User.Rows(0).Item("User_Name").ToString

            ' The title combines user name, personnel number in brackets, month name and year, all
            ' from the first User row; an empty User table makes Rows(0) throw.
            MyUserData = MyUserData & " [" & AppDataSet.User.Rows(0).Item("User_PersonnelNumber").ToString & "] "
            ' MonthName returns the month's name in the current culture and throws for a month
            ' outside 1 to 13.
            MyUserData = MyUserData & "  " & MonthName(Me.PrintMonth) & " " & Me.PrintYear.ToString

            Grafic.DrawString(MyUserData, FontFormHeaderBig, BrushBlack, MarginLeft + 1, YPosition)
            ' Moves down by the measured height of the big title, so the phone line sits directly
            ' below it.
            YPosition += Grafic.MeasureString(MyUserData, FontFormHeaderBig).Height

            MyUserData = "Telefon / Mobile: " & AppDataSet.User.Rows(0).Item("User_Phone").ToString
            ' E-mail is appended only when the value is neither DBNull nor an empty string.
            If Not IsDBNull(AppDataSet.User.Rows(0).Item("User_EMail")) AndAlso _
                       AppDataSet.User.Rows(0).Item("User_EMail").ToString.Length.Equals(0) = False Then MyUserData = MyUserData & " ** E-Mail: " & AppDataSet.User.Rows(0).Item("User_EMail").ToString
            ' The car plate follows the same rule as the e-mail: left out when DBNull or empty.
            If Not IsDBNull(AppDataSet.User.Rows(0).Item("User_LicensePlate")) AndAlso _
                        AppDataSet.User.Rows(0).Item("User_LicensePlate").ToString.Length.Equals(0) = False Then MyUserData = MyUserData & " ** Fahrzeug / Car: " & AppDataSet.User.Rows(0).Item("User_LicensePlate").ToString
            ' YPosition is not advanced after this line, because the table below is placed at
            ' fixed offsets from MarginTop rather than after the header text.
            Grafic.DrawString(MyUserData, FontFormHeaderNormal, BrushBlack, MarginLeft + 1, YPosition)

            'Hilfslinien zeichnen (Tabelleninhalt)

            'Linie oberhalb der Tabellenüberschriften
            Grafic.DrawLine(LinePen, MarginLeft, MarginTop + 55, MarginLeft + PrintHeight, MarginTop + 55)

            '2 Linien unterhalb der Tabellenüberschriften
            YPosition = MarginTop + 55 + Grafic.MeasureString("T", FontFormReportNormal).Height + 2
            ' The heading block begins at the rule at MarginTop + 55 and is five report rows tall,
            ' one row being the measured height of "T" in the report font plus 2. This line lies
            ' one row down and closes the group-title row.
            Grafic.DrawLine(LinePen, MarginLeft, YPosition, MarginLeft + PrintHeight, YPosition)
            ' Two rows further down, below the German heading rows two and three.
            YPosition += (Grafic.MeasureString("T", FontFormReportNormal).Height + 2) * 2
            ' Separates the German heading rows from the English rows.
            Grafic.DrawLine(LinePen, MarginLeft, YPosition, MarginLeft + PrintHeight, YPosition)

            '1 Linie unterhalb der Tabellenüberschriften und 32 weitere Zeilen
            YPosition += (Grafic.MeasureString("T", FontFormReportNormal).Height + 2) * 2
            ' Two more rows down, below the English rows four and five: the top of the data area
            ' and the first of the grid lines.
            Grafic.DrawLine(LinePen, MarginLeft, YPosition, MarginLeft + PrintHeight, YPosition)
            ' Draws 32 user-font rows: 31 for expense lines, enough for one per day of the longest
            ' month, and a last row that holds the totals and that later code finds again as
            ' XPosition minus one row.
            For n As Integer = 0 To 31
                ' Each grid row is the measured height of "T" in the user font plus 2. For
                ' example, a 13-unit line height gives 15-unit rows and a 480-unit grid body.
                YPosition += (Grafic.MeasureString("T", FontFormUserNormal).Height + 2)
                ' Only horizontal rules are drawn here; the vertical column lines follow once the
                ' grid height is known.
                Grafic.DrawLine(LinePen, MarginLeft, YPosition, MarginLeft + PrintHeight, YPosition)
            Next

            'Tabelleinhalt zeichnen 

            'die Innenlinien setzen - vertikal

            'YStartposition
            YPosition = MarginTop + 55 + Grafic.MeasureString("T", FontFormReportNormal).Height + 2
            'YEndposition
            XPosition = YPosition + ((Grafic.MeasureString("T", FontFormReportNormal).Height + 2) * 4) + ((Grafic.MeasureString("T", FontFormUserNormal).Height + 2) * 32)

            ' ArrayCellWidth holds 17 boundaries for 16 columns: day, start, end, purpose, two
            ' allowance columns, private/Visa pairs for accommodation, car and other, then
            ' reduction, taxable, Visa and payback, with index 16 the right frame edge. Boundaries
            ' 1 and 2 stop one row above the bottom, so the totals label can run across the first
            ' columns.
            Grafic.DrawLine(LinePen, ArrayCellWidth(1), YPosition, ArrayCellWidth(1), XPosition - (Grafic.MeasureString("T", FontFormUserNormal).Height + 2))
            Grafic.DrawLine(LinePen, ArrayCellWidth(2), YPosition, ArrayCellWidth(2), XPosition - (Grafic.MeasureString("T", FontFormUserNormal).Height + 2))
            ' Boundaries 3, 4, 6, 8, 10, 12 and 13 start one report row higher, at the top rule,
            ' so they also split the group-title row; the others start below it, so each group
            ' title spans its columns. Boundary 3 also stops short of the totals row.
            Grafic.DrawLine(LinePen, ArrayCellWidth(3), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(3), XPosition - (Grafic.MeasureString("T", FontFormUserNormal).Height + 2))
            ' From boundary 4 onward every vertical line runs down to XPosition, the bottom of the
            ' totals row.
            Grafic.DrawLine(LinePen, ArrayCellWidth(4), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(4), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(5), YPosition, ArrayCellWidth(5), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(6), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(6), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(7), YPosition, ArrayCellWidth(7), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(8), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(8), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(9), YPosition, ArrayCellWidth(9), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(10), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(10), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(11), YPosition, ArrayCellWidth(11), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(12), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(12), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(13), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), ArrayCellWidth(13), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(14), YPosition, ArrayCellWidth(14), XPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(15), YPosition, ArrayCellWidth(15), XPosition)

            ' Bold frame around the accounting columns from boundary 13 to the right edge; its
            ' height runs from the top rule, one report row above YPosition, down to XPosition.
            Grafic.DrawRectangle(PenBoldFrame, ArrayCellWidth(13), YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2), MarginLeft + PrintHeight - ArrayCellWidth(13), XPosition - (YPosition - (Grafic.MeasureString("T", FontFormReportNormal).Height + 2)))

            'Tabellenüberschrift 1 Zeile
            YPosition -= Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            'Reise und Übernachtungsdaten
            MyUserData = "Reise / Trip"
            ' Headings are centred by taking the midpoint of their span and stepping back half the
            ' measured text width. Example: the Trip span runs from MarginLeft to MarginLeft +
            ' 100, so a 60-unit-wide text starts at MarginLeft + 20.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(0) + ((ArrayCellWidth(3) - ArrayCellWidth(0)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Verpfleg./Allowance"
            ' The allowance title spans boundaries 4 to 6, across the company and tax-free
            ' allowance columns.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(4) + ((ArrayCellWidth(6) - ArrayCellWidth(4)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Übernacht./Accomod."
            ' The accommodation title spans boundaries 6 to 8, over its private and Visa columns.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(6) + ((ArrayCellWidth(8) - ArrayCellWidth(6)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Fahrzeug/Car costs"
            ' The car title spans boundaries 8 to 10.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(8) + ((ArrayCellWidth(10) - ArrayCellWidth(8)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "sonstiges/Other"
            ' The other-costs title spans boundaries 10 to 12; column 12, between boundaries 12
            ' and 13, gets no group title.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(10) + ((ArrayCellWidth(12) - ArrayCellWidth(10)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Buchhaltung/Accounting"
            ' The accounting title spans the four bold-framed columns from boundary 13 to the
            ' right edge.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(13) + ((ArrayCellWidth(16) - ArrayCellWidth(13)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            'Tabellenüberschrift 2. Zeile
            YPosition += Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            ' Second heading row: one German label per column; long words end in a hyphen and
            ' continue in the third row.
            MyUserData = "betrieblich"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(4) + ((ArrayCellWidth(5) - ArrayCellWidth(4)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "steuerfreie"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(5) + ((ArrayCellWidth(6) - ArrayCellWidth(5)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(6) + ((ArrayCellWidth(7) - ArrayCellWidth(6)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Visa"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(7) + ((ArrayCellWidth(8) - ArrayCellWidth(7)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(8) + ((ArrayCellWidth(9) - ArrayCellWidth(8)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Visa"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(9) + ((ArrayCellWidth(10) - ArrayCellWidth(9)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(10) + ((ArrayCellWidth(11) - ArrayCellWidth(10)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Visa"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(11) + ((ArrayCellWidth(12) - ArrayCellWidth(11)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Kür.-"
            ' The reduction column has no group title, so its label fills rows two to five: two
            ' German halves and then two English halves.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(12) + ((ArrayCellWidth(13) - ArrayCellWidth(12)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "zu ver.-"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(13) + ((ArrayCellWidth(14) - ArrayCellWidth(13)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Visa"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(14) + ((ArrayCellWidth(15) - ArrayCellWidth(14)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Er.-"
            ' This and the two labels before it end in hyphens; their second halves are in the
            ' third row at the same column.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(15) + ((ArrayCellWidth(16) - ArrayCellWidth(15)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            'Tabellenüberschrift 3. Zeile
            YPosition += Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            MyUserData = "Tag"
            ' Third row: column names for the trip columns plus the German second halves.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(0) + ((ArrayCellWidth(1) - ArrayCellWidth(0)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Start"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(1) + ((ArrayCellWidth(2) - ArrayCellWidth(1)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Ende"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(2) + ((ArrayCellWidth(3) - ArrayCellWidth(2)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Zielort, Zweck"
            ' Centred across the 245-unit purpose column between boundaries 3 and 4.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(3) + ((ArrayCellWidth(4) - ArrayCellWidth(3)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Pauschale"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(4) + ((ArrayCellWidth(5) - ArrayCellWidth(4)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Pauschale"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(5) + ((ArrayCellWidth(6) - ArrayCellWidth(5)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Zahlungen"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(6) + ((ArrayCellWidth(7) - ArrayCellWidth(6)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Karte"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(7) + ((ArrayCellWidth(8) - ArrayCellWidth(7)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Zahlungen"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(8) + ((ArrayCellWidth(9) - ArrayCellWidth(8)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Karte"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(9) + ((ArrayCellWidth(10) - ArrayCellWidth(9)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            MyUserData = "Zahlungen"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(10) + ((ArrayCellWidth(11) - ArrayCellWidth(10)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Karte"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(11) + ((ArrayCellWidth(12) - ArrayCellWidth(11)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "zung"
            ' This and the next two labels complete the hyphenated words of the second row.
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(12) + ((ArrayCellWidth(13) - ArrayCellWidth(12)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "steuern"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(13) + ((ArrayCellWidth(14) - ArrayCellWidth(13)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "Karte"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(14) + ((ArrayCellWidth(15) - ArrayCellWidth(14)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)
            MyUserData = "stattung"
            Grafic.DrawString(MyUserData, FontFormReportNormal, BrushBlack, ArrayCellWidth(15) + ((ArrayCellWidth(16) - ArrayCellWidth(15)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportNormal).Width / 2), YPosition + 1)

            'Tabellenüberschrift 4. Zeile
            YPosition += Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            MyUserData = "Company"
            ' Fourth row, in italic: English counterparts of the second-row labels; the Visa
            ' columns have none here.
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(4) + ((ArrayCellWidth(5) - ArrayCellWidth(4)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "taxfree"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(5) + ((ArrayCellWidth(6) - ArrayCellWidth(5)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(6) + ((ArrayCellWidth(7) - ArrayCellWidth(6)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(8) + ((ArrayCellWidth(9) - ArrayCellWidth(8)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "private"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(10) + ((ArrayCellWidth(11) - ArrayCellWidth(10)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Shor.-"
            ' First half of the English reduction label, completed in the fifth row.
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(12) + ((ArrayCellWidth(13) - ArrayCellWidth(12)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            'Tabellenüberschrift 5. Zeile
            YPosition += Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            MyUserData = "Day"
            ' Fifth row, in italic: English counterparts of the third-row labels.
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(0) + ((ArrayCellWidth(1) - ArrayCellWidth(0)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Begin"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(1) + ((ArrayCellWidth(2) - ArrayCellWidth(1)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "End"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(2) + ((ArrayCellWidth(3) - ArrayCellWidth(2)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Location / Reason"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(3) + ((ArrayCellWidth(4) - ArrayCellWidth(3)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            MyUserData = "allowance"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(4) + ((ArrayCellWidth(5) - ArrayCellWidth(4)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "allowance"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(5) + ((ArrayCellWidth(6) - ArrayCellWidth(5)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Payments"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(6) + ((ArrayCellWidth(7) - ArrayCellWidth(6)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            MyUserData = "Visa Card"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(7) + ((ArrayCellWidth(8) - ArrayCellWidth(7)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Payments"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(8) + ((ArrayCellWidth(9) - ArrayCellWidth(8)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Visa Card"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(9) + ((ArrayCellWidth(10) - ArrayCellWidth(9)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            MyUserData = "Payments"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(10) + ((ArrayCellWidth(11) - ArrayCellWidth(10)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Visa Card"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(11) + ((ArrayCellWidth(12) - ArrayCellWidth(11)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "tage"
            ' Completes the English reduction label begun in the fourth row.
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(12) + ((ArrayCellWidth(13) - ArrayCellWidth(12)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "taxable"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(13) + ((ArrayCellWidth(14) - ArrayCellWidth(13)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Visa Card"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(14) + ((ArrayCellWidth(15) - ArrayCellWidth(14)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)
            MyUserData = "Payback"
            Grafic.DrawString(MyUserData, FontFormReportItalic, BrushBlack, ArrayCellWidth(15) + ((ArrayCellWidth(16) - ArrayCellWidth(15)) / 2) - (Grafic.MeasureString(MyUserData, FontFormReportItalic).Width / 2), YPosition + 1)

            'Daten für die einzelnen Rechnungen durchlaufen
            Dim StartDate As Date = DateSerial(Me.PrintYear, Me.PrintMonth, 1)
            ' Day 0 of the following month resolves to the last day of the requested month; for
            ' month 12, DateSerial rolls month 13 into the next year, so the range still ends on
            ' the last day of month 12.
            Dim EndDate As Date = DateSerial(Me.PrintYear, Me.PrintMonth + 1, 0)

            ' Both ends are inclusive; the dates are written as short date strings of the current
            ' culture inside the # delimiters of the DataTable filter syntax.
            Dim SelectString As String = String.Format("Ep_Date>='#{0}#' AND Ep_Date<='#{1}#'", StartDate.ToShortDateString, EndDate.ToShortDateString)
            ' One printed line per matching Expenses row, in the order Select returns them; a
            ' month without rows draws no lines but still prints the totals row and the footer.
            Dim MyDataRows() As System.Data.DataRow = AppDataSet.Expenses.Select(SelectString)

            'Tabelleeinhalt eine Zeile tiefer schreiben
            YPosition += Grafic.MeasureString("T", FontFormReportNormal).Height + 2

            ' Holds the expense date only for the day column; the per-day document sums below use
            ' Ep_Date's own text form instead.
            Dim ExpenseDate As Date
            ' Kept as Object because Compute returns DBNull when no row matches, and this variable
            ' also receives decimal results.
            Dim TheBetrag As Object

            'Daten in Report zeichnen
            For RowNumber As Integer = 0 To MyDataRows.GetUpperBound(0)

                'DateString holen
                ExpenseDate = CDate(MyDataRows(RowNumber).Item("Ep_Date"))

                'Tag
                MyUserData = Format(ExpenseDate.Day, "00") & "."
                ' Two-digit day with a trailing dot, so day 5 prints as "05.", centred in the
                ' first column.
                Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(0) + ((ArrayCellWidth(1) - ArrayCellWidth(0)) / 2) - (Grafic.MeasureString(MyUserData, FontFormUserNormal).Width / 2), YPosition + 1)

                'Start-Zeit
                MyUserData = GetTimeString(CInt(MyDataRows(RowNumber).Item("Ep_Begin")))
                ' Ep_Begin and Ep_End are stored as integers and turned into display text by
                ' GetTimeString; CInt throws on DBNull, so both columns must be filled.
                Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(1) + ((ArrayCellWidth(2) - ArrayCellWidth(1)) / 2) - (Grafic.MeasureString(MyUserData, FontFormUserNormal).Width / 2), YPosition + 1)

                'End-Zeit
                MyUserData = GetTimeString(CInt(MyDataRows(RowNumber).Item("Ep_End")))
                Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(2) + ((ArrayCellWidth(3) - ArrayCellWidth(2)) / 2) - (Grafic.MeasureString(MyUserData, FontFormUserNormal).Width / 2), YPosition + 1)

                MyUserData = MyDataRows(RowNumber).Item("Ep_Purpose").ToString
                ' Drawn left-aligned from a point without clipping, so a purpose wider than the
                ' 245-unit column runs into the allowance columns.
                Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(3) + 1, YPosition + 1)

                'Ausgabe Pauschale
                If CDec(MyDataRows(RowNumber).Item("Ep_FlatRate")) <> 0 Then
                    ' Amounts are right-aligned: x = right boundary − text width − 1. Example: a
                    ' 40-unit-wide "24.00 €" in the column ending at MarginLeft + 410 starts at
                    ' MarginLeft + 369. A zero value leaves the cell empty.
                    MyUserData = Format(CDec(MyDataRows(RowNumber).Item("Ep_FlatRate")), "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(5) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                'Übernachtungspauschale
                If CDec(MyDataRows(RowNumber).Item("Ep_FlatDefault")) <> 0 Then
                    MyUserData = Format(MyDataRows(RowNumber).Item("Ep_FlatDefault"), "0.00 €")
                    ' The tax-free allowance is right-aligned against boundary 6 and left empty
                    ' when zero.
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(6) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If

                'Ausgabe Zahlungen mit privater Kreditkarte
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=0 AND Do_Payment=1")
                ' Per-day document sums: Do_Kind picks the group (0 accommodation, 1 car, 2 other)
                ' and Do_Payment picks the column, 1 for the private column and 0 for the Visa
                ' column. Only positive sums are printed, and a DBNull result means no document
                ' matched.
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    ' Documents join this line when their Do_Date equals the Ep_Date text of this
                    ' row, so documents on days without an Expenses row appear in no daily line
                    ' but still count in the month totals.
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(7) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                'Ausgabe Zahlungen mit Firmenkreditkarte
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=0 AND Do_Payment=0")
                ' Accommodation documents with Do_Payment 0 go into the Visa column, right-aligned
                ' against boundary 8.
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(8) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=1 AND Do_Payment=1")
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    ' Car documents: Do_Payment 1 goes to the private column ending at boundary 9,
                    ' and Do_Payment 0 to the Visa column ending at boundary 10.
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(9) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                'Ausgabe Zahlungen mit Firmenkreditkarte
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=1 AND Do_Payment=0")
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(10) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=2 AND Do_Payment=1")
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    ' Other documents: Do_Payment 1 goes to the column ending at boundary 11, and
                    ' Do_Payment 0 to the one ending at boundary 12.
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(11) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                'Ausgabe Zahlungen mit Firmenkreditkarte
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Kind=2 AND Do_Payment=0")
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(12) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If

                'Ausgabe gekürzte Zahlungen
                TheBetrag = CDec(MyDataRows(RowNumber).Item("Ep_Reduction1")) + CDec(MyDataRows(RowNumber).Item("Ep_Reduction2"))
                ' Reduction1 and Reduction2 are added; the sum prints whenever it is non-zero, so
                ' a negative reduction such as -9.60 € shows as well. CDec throws if either value
                ' is DBNull.
                If CDec(TheBetrag) <> 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(13) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If

                'Ausgabe zu versteuern
                TheBetrag = CDec(MyDataRows(RowNumber).Item("Ep_FlatRate")) - CDec(MyDataRows(RowNumber).Item("Ep_FlatDefault"))
                ' Taxable part = FlatRate − FlatDefault, printed only when positive. Example:
                ' 24.00 and 14.00 give 10.00 €, while 14.00 and 14.00 leave the cell empty.
                If CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(14) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If

                'Ausgabe Summe privatwirksamen Ausgaben
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Payment=0")
                ' Visa total for the day across all kinds, meaning every document with Do_Payment
                ' 0.
                If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(15) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)
                End If
                'Ausgabe Summe firmenwirksamen Ausgaben
                TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date='" & MyDataRows(RowNumber).Item("Ep_Date").ToString & "' AND Do_Payment=1")
                ' Payback for the day = documents with Do_Payment 1 + FlatRate + both reductions;
                ' without such documents only the expense fields are added. Example: 30.00 paid
                ' privately, FlatRate 24.00, reductions -9.60 and 0 give 44.40 €.
                If IsDBNull(TheBetrag) = False Then
                    MyUserData = Format(CDec(TheBetrag) + CDec(MyDataRows(RowNumber).Item("Ep_FlatRate")) + CDec(MyDataRows(RowNumber).Item("Ep_Reduction1")) + CDec(MyDataRows(RowNumber).Item("Ep_Reduction2")), "0.00 €")
                Else
                    MyUserData = Format(CDec(MyDataRows(RowNumber).Item("Ep_FlatRate")) + CDec(MyDataRows(RowNumber).Item("Ep_Reduction1")) + CDec(MyDataRows(RowNumber).Item("Ep_Reduction2")), "0.00 €")
                End If

                ' Unlike the other cells, the payback cell is printed for every line, even as 0.00
                ' €.
                Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(16) - Grafic.MeasureString(MyUserData, FontFormUserNormal).Width - 1, YPosition + 1)

                ' The row advance measures the payback text in the user font; single-line text has
                ' the same height as "T", so the lines stay on the 32 grid rows drawn earlier.
                YPosition += Grafic.MeasureString(MyUserData, FontFormUserNormal).Height + 2

            Next

            'Summenfußzeile - Gesamtsummen
            YPosition = XPosition - Grafic.MeasureString("T", FontFormUserNormal).Height - 2
            ' XPosition minus one user row is the top of the grid's last row, kept for the totals
            ' however many expense lines were printed.
            MyUserData = "Gesamtsummen / Total:"
            ' Starts at the left frame line and runs across the first columns, which the shortened
            ' boundary lines leave open in this row.
            Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(0) + 1, YPosition + 1)

            'Summe gesamte Pauschale
            TheBetrag = AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'")
            ' Month totals follow the per-column rules of the daily cells; these filters compare
            ' against StartDate and EndDate joined in as quoted strings, not the #-delimited short
            ' dates given to Select.
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                TheBetrag = CDec(TheBetrag)
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(5) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            'Summe gesamte Übernachtungspauschale
            TheBetrag = AppDataSet.Expenses.Compute("SUM(Ep_FlatDefault)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'")
            ' Month total of the tax-free allowance, printed only when positive.
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(6) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If

            'Summe gesamte durch private Kreditkarte beglichene Rechnungen\\Summe aller Rechnungsausgaben
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=0 AND Do_Payment=1")
            ' Document totals by kind and payment cover every document in the month, including
            ' days without an Expenses row, so a column total can exceed the sum of its daily
            ' cells.
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(7) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            'Summe gesamte durch Firmen Kreditkarte beglichene Rechnungen
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=0 AND Do_Payment=0")
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                ' The remaining four document totals follow the same pattern for the car and other
                ' groups, each right-aligned in the bold user font against its column boundary.
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(8) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=1 AND Do_Payment=1")
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(9) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            'Summe gesamte durch Firmen Kreditkarte beglichene Rechnungen
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=1 AND Do_Payment=0")
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(10) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=2 AND Do_Payment=1")
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(11) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            'Summe gesamte durch Firmen Kreditkarte beglichene Rechnungen
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Kind=2 AND Do_Payment=0")
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(12) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If

            'Auslesen und ausgeben der Kürzungen
            TheBetrag = AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'")
            Dim TheBetrag2 As Object = AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'")
            ' Printed only when both reduction sums exist and together are non-zero; a DBNull from
            ' either sum leaves the cell empty.
            If IsDBNull(TheBetrag) = False AndAlso IsDBNull(TheBetrag2) = False AndAlso (CDec(TheBetrag) + CDec(TheBetrag2)) <> 0 Then

                TheBetrag = CDec(TheBetrag) + CDec(TheBetrag2)

                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(13) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If

            'Summe gesamte zu versteuernde Ausgaben
            TheBetrag = AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'")
            If IsDBNull(TheBetrag) = False Then
                ' Month taxable amount = sum of FlatRate − sum of FlatDefault, a difference of
                ' totals rather than a sum of the positive daily figures. Example: daily
                ' differences of 10 and -4 give 6.00 € here, while the daily cells show only 10.00
                ' €.
                TheBetrag = CDec(TheBetrag) - CDec(AppDataSet.Expenses.Compute("SUM(Ep_FlatDefault)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))

                If CDec(TheBetrag) > 0 Then
                    MyUserData = Format(TheBetrag, "0.00 €")
                    Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(14) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
                End If
            End If
            Dim ExpensesPrivate As Decimal
            ' ExpensesPrivate keeps this difference for the footer's taxable line, even when it is
            ' zero or negative and therefore not shown in the column; without Expenses rows
            ' TheBetrag stays DBNull and ExpensesPrivate stays 0.
            If IsDBNull(TheBetrag) = False Then ExpensesPrivate = CDec(TheBetrag)

            'Summe ut
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Payment=0")
            ' Month Visa total: every document with Do_Payment 0, of any kind.
            If IsDBNull(TheBetrag) = False AndAlso CDec(TheBetrag) > 0 Then
                MyUserData = Format(TheBetrag, "0.00 €")
                Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(15) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)
            End If
            'Summe gesamte Ausgaben\\gesamte Ausgabe
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "' AND Do_Payment=1")
            If IsDBNull(TheBetrag) = False Then
                ' Month payback = documents with Do_Payment 1 + FlatRate + both reductions;
                ' ToAmount turns a missing sum into 0, so each part can be absent on its own.
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
            Else
                ' With no Do_Payment 1 documents, the payback is built from the expense sums
                ' alone, which are 0 when the month has no Expenses rows either.
                TheBetrag = ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
            End If

            ' Kept for the payback line of the footer; this column total is always printed, even
            ' as 0.00 €.
            Dim ExpensesCompany As Decimal = CDec(TheBetrag)
            MyUserData = Format(TheBetrag, "0.00 €")
            Grafic.DrawString(MyUserData, FontFormUserBold, BrushBlack, ArrayCellWidth(16) - Grafic.MeasureString(MyUserData, FontFormUserBold).Width - 1, YPosition + 1)

            'Summarennachlauf drucken

            'Linien zeichnen
            YPosition = (MarginTop + PrintWidth) - ((Grafic.MeasureString("T", FontFormExternalBold).Height + 2) * 3)
            ' The footer is three rows of the external bold font, each "T" height + 2, set on the
            ' bottom frame line: its top is MarginTop + PrintWidth minus three rows. It spans
            ' boundary 11 to boundary 16.
            Grafic.DrawLine(LinePen, ArrayCellWidth(11), YPosition, ArrayCellWidth(16), YPosition)
            Grafic.DrawLine(LinePen, ArrayCellWidth(11), YPosition + (Grafic.MeasureString("T", FontFormExternalBold).Height + 2), ArrayCellWidth(16), YPosition + (Grafic.MeasureString("T", FontFormExternalBold).Height + 2))

            Grafic.DrawLine(LinePen, ArrayCellWidth(11), YPosition + ((Grafic.MeasureString("T", FontFormExternalBold).Height + 2) * 2), ArrayCellWidth(16), YPosition + ((Grafic.MeasureString("T", FontFormExternalBold).Height + 2) * 2))
            ' Vertical rules at boundary 11 and at boundary 14 + 40 close the footer's left side
            ' and divide labels from amounts, both running down to the bottom frame line.
            Grafic.DrawLine(LinePen, ArrayCellWidth(11), YPosition, ArrayCellWidth(11), MarginTop + PrintWidth)
            Grafic.DrawLine(LinePen, ArrayCellWidth(14) + 40, YPosition, ArrayCellWidth(14) + 40, MarginTop + PrintWidth)

            'Überschriften und Summen zeichnen
            MyUserData = "Gesamtkosten / Total Cost:"
            ' Labels in order: total cost, taxable amount and payback, the last in blue.
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlack, ArrayCellWidth(11) + 1, YPosition + 1)
            MyUserData = "zu versteuern / taxable:"
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlack, ArrayCellWidth(11) + 1, YPosition + (Grafic.MeasureString("T", FontFormExternalBold).Height + 2) + 1)
            MyUserData = "Aus.- Rückzahlung / Payback:"
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlue, ArrayCellWidth(11) + 1, YPosition + ((Grafic.MeasureString("T", FontFormExternalBold).Height + 2) * 2) + 1)

            '"gesamt" beziffern
            TheBetrag = AppDataSet.Documents.Compute("SUM(Do_Amount)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "'")
            ' Total cost = every document of the month, of any kind or payment, + FlatRate + both
            ' reductions. When Do_Payment is only 0 or 1, it exceeds the payback by exactly the
            ' month's Visa total.
            If IsDBNull(TheBetrag) = False Then
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
            Else
                TheBetrag = ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_FlatRate)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction1)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
                TheBetrag = CDec(TheBetrag) + ToAmount(AppDataSet.Expenses.Compute("SUM(Ep_Reduction2)", "Ep_Date>='" & StartDate & "' AND Ep_Date<='" & EndDate & "'"))
            End If
            ' Example: documents of 100.00, 40.00 of them by Visa, FlatRate 24.00 and reductions
            ' -9.60 give 114.40 € here and 74.40 € on the payback line.
            MyUserData = Format(TheBetrag, "0.00 €")
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlack, ArrayCellWidth(16) - Grafic.MeasureString(MyUserData, FontFormExternalBold).Width - 1, YPosition + 1)

            MyUserData = Format(ExpensesCompany, "0.00 €")
            ' ExpensesCompany goes on the third footer row, in blue next to the payback label.
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlue, ArrayCellWidth(16) - Grafic.MeasureString(MyUserData, FontFormExternalBold).Width - 1, YPosition + ((Grafic.MeasureString("T", FontFormExternalBold).Height + 2) * 2) + 1)

            MyUserData = Format(ExpensesPrivate, "0.00 €")
            ' ExpensesPrivate goes on the middle row, next to the taxable label, and is printed
            ' even when zero or negative.
            Grafic.DrawString(MyUserData, FontFormExternalBold, BrushBlack, ArrayCellWidth(16) - Grafic.MeasureString(MyUserData, FontFormExternalBold).Width - 1, YPosition + (Grafic.MeasureString("T", FontFormExternalBold).Height + 2) + 1)

            'Unterschrift beinhalten
            MyUserData = Now.ToLongDateString
            ' Today's date, long format in the current culture, 80 units above the bottom frame
            ' line.
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(0) + 1, MarginTop + PrintWidth - 80)

            MyUserData = "Unterschrift / Signature:"
            Grafic.DrawString(MyUserData, FontFormHeaderNormal, BrushBlack, ArrayCellWidth(0) + 1, MarginTop + PrintWidth - 40)
            ' Signature rule from the left frame to boundary 5, 20 units above the bottom of the
            ' frame.
            Grafic.DrawLine(LinePen, ArrayCellWidth(0), MarginTop + PrintWidth - 20, ArrayCellWidth(5), MarginTop + PrintWidth - 20)

            MyUserData = AppDataSet.User.Rows(0).Item("User_Name").ToString
            ' The user name sits just under the signature rule. After it, a COUNT of the month's
            ' Documents decides the next step: more than zero advances Page and requests a second
            ' page, otherwise the job ends after page one.
            Grafic.DrawString(MyUserData, FontFormUserNormal, BrushBlack, ArrayCellWidth(3) + 90, MarginTop + PrintWidth - 18)


            'Check ob mehr als einen Bericht ausgibt
            'wenn ja, dann next page
            'ansonst print fertig
            If CInt(AppDataSet.Documents.Compute("COUNT(Do_Id)", "Do_Date>='" & StartDate & "' AND Do_Date<='" & EndDate & "'")) > 0 Then
                'PageNumber hochzählen
                Page += 1
                'next page = true
                e.HasMorePages = True
            Else
                'next page = false
                e.HasMorePages = False
            End If

        Else

            'die Array's für Zellgrenzenabstände
            Dim ArrayCellWidth() As Single = New Single() { _
                                  MarginLeft, _
                                  MarginLeft + 50, _
                                  MarginLeft + 140, _
                                  MarginLeft + 430, _
                                  MarginLeft + 510, _
                                  MarginLeft + 590, _
                                  MarginLeft + 700, _
                                  MarginLeft + 800, _
                                  MarginLeft + 900}

            'Hintergrund-Gitter mit Außenrahmen drucken
            Grafic.DrawRectangle(LinePen, MarginLeft, MarginTop, PrintHeight, PrintWidth)

            'Startposition oben neu bestimmen
            YPosition = MarginTop + 1

            'Userdaten ausgeben
            Dim MyUserData As String = "Spesenabrechnung / Expense Report " & AppDataSet.User.Rows(0).Item("User_Name").ToString

            ' Page two repeats page one's title and phone line and uses its own 9-entry
            ' ArrayCellWidth for eight columns: number, date, description, use, payment, amount
            ' and two running sums.
            MyUserData = MyUserData & " [" & AppDataSet.User.Rows(0).Item("User_PersonnelNumber").ToString & "] "
            MyUserData = MyUserData & "  " & MonthName(Me.PrintMonth) & " " & Me.PrintYear.ToString

            Grafic.DrawString(MyUserData, FontFormHeaderBig, BrushBlack, MarginLeft + 1, YPosition)
            YPosition += Grafic.MeasureString(MyUserData, FontFormHeaderBig).Height

            MyUserData = "Telefon / Mobile: " & AppDataSet.User.Rows(0).Item("User_Phone").ToString
            If Not IsDBNull(AppDataSet.User.Rows(0).Item("User_EMail")) AndAlso _
                       AppDataSet.User.Rows(0).Item("User_EMail").ToString.Length.Equals(0) = False Then MyUserData = MyUserData & " ** E-Mail: " & AppDataSet.User.Rows(0).Item("User_EMail").ToString
            ' Unlike page one, the car label is always appended here; a DBNull plate gives an
            ' empty string through ToString.
            MyUserData &= " ** Fahrzeug / Car: " & AppDataSet.User.Rows(0).Item("User_LicensePlate").ToString
            ' As on page one, YPosition is not advanced; the list title below is placed at a fixed
            ' MarginTop + 65.
            Grafic.DrawString(MyUserData, FontFormHeaderNormal, BrushBlack, MarginLeft + 1, YPosition)

            'Tabellenkopf zeichnen
            'Hilfslinien zeichnen (Tabelleninhalt)
            Grafic.DrawLine(LinePen, MarginLeft, MarginTop + 55, MarginLeft + PrintHeight, MarginTop + 55)

            'Tabelleninhalt zeichnen (Beschriftung)
            'Überschrift Belegliste
            YPosition = MarginTop + 65

            MyUserData = "Belegliste / Document List:"
            ' Title of the document list, 10 units below the rule at MarginTop + 55.
            Grafic.DrawString(MyUserData, FontFormHeaderNormal, BrushBlack, ArrayCellWidth(0) + 1, YPosition)

            'Daten für die einzelnen Rechnungen durchlaufen
            Dim StartDate As Date = DateSerial(Me.PrintYear, Me.PrintMonth, 1)
            ' Same inclusive month range as page one, rebuilt from the stored month and year.
            Dim EndDate As Date = DateSerial(Me.PrintYear, Me.PrintMonth + 1, 0)

            ' Same #-delimited short date filter as page one, applied to the Do_Date column of
            ' Documents.
            Dim SelectString As String = String.Format("Do_Date>='#{0}#' AND Do_DATE<='#{1}#'", StartDate.ToShortDateString, EndDate.ToShortDateString)
            ' Every matching row is drawn on this one page, since this branch always ends the job
            ' with HasMorePages False.
            Dim MyDataRows() As System.Data.DataRow = AppDataSet.Documents.Select(SelectString)

            'Tabelleninhalt zeichnen (Beschriftung)
            YPosition += Grafic.MeasureString("T", FontFormHeaderNormal).Height + 5

            MyUserData = "No."
            ' Column headings are left-aligned one unit right of their boundary, one header-font
            ' line plus 5 below the list title.
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(0) + 1, YPosition)

            MyUserData = "Date"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(1) + 1, YPosition)

            MyUserData = "Description"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(2) + 1, YPosition)

            MyUserData = "Use"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(3) + 1, YPosition)

            MyUserData = "Payment"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(4) + 1, YPosition)

            MyUserData = "Amount"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(5) + 1, YPosition)

            MyUserData = "Sum Privat"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(6) + 1, YPosition)

            MyUserData = "Sum Visa"
            Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(7) + 1, YPosition)


            'Tabelleeinhalt eine Zeile tiefer schreiben
            YPosition += Grafic.MeasureString("T", FontFormHeaderNormal).Height + 2

            'Daten in Report zeichnen
            Dim AmountPrivat As Decimal
            ' The running sums are locals, so they start at 0 on every PrintPage call and build up
            ' only over the rows of this page.
            Dim AmountCompany As Decimal
            Dim DocumentDate As Date

            ' Each row gets a rule along its top edge; page two draws no vertical dividers.
            For RowNumber As Integer = 0 To MyDataRows.GetUpperBound(0)

                'Rahmen zeichnen
                Grafic.DrawLine(LinePen, ArrayCellWidth(0), YPosition, ArrayCellWidth(8), YPosition)

                'Daten aus der Datarow holen und Objektvariablen belegen
                Dim MyDataRecord As DataRow = MyDataRows(RowNumber)

                'Rechnungsnummer
                MyUserData = MyDataRecord.Item("Do_Id").ToString
                ' The document number is centred in the 50-unit first column.
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(0) + ((ArrayCellWidth(1) - ArrayCellWidth(0)) / 2) - (Grafic.MeasureString(MyUserData, FontFormExternalNormal).Width / 2), YPosition + 1)

                'Datum
                DocumentDate = CDate(MyDataRecord.Item("Do_Date"))
                ' Short date in the current culture, left-aligned in the date column.
                MyUserData = DocumentDate.ToShortDateString
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(1) + 1, YPosition + 1)

                'Beschreibung
                MyUserData = MyDataRecord.Item("Do_Description").ToString
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(2) + 1, YPosition + 1)

                'Nutzungsart
                MyUserData = MyDocumentKinds(CInt(MyDataRecord.Item("Do_Kind")))
                ' MyDocumentKinds and MyDocumentPayments turn the stored Do_Kind and Do_Payment
                ' codes into text by index.
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(3) + 1, YPosition + 1)

                'Zahlungsart
                MyUserData = MyDocumentPayments(CInt(MyDataRecord.Item("Do_Payment")))
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(4) + 1, YPosition + 1)

                'Betrag
                MyUserData = Format(MyDataRecord.Item("Do_Amount"), "0.00 €")

                ' Do_Payment 0 adds to AmountPrivat and any other value to AmountCompany;
                ' AmountPrivat prints under the Sum Visa heading and AmountCompany under Sum
                ' Privat, in line with page one, where payment 0 fills the Visa columns.
                If CInt(MyDataRecord.Item("Do_Payment")).Equals(0) Then
                    AmountPrivat += CDec(MyDataRecord.Item("Do_Amount"))
                Else
                    AmountCompany += CDec(MyDataRecord.Item("Do_Amount"))
                End If

                ' Each amount is right-aligned 30 units inside boundary 6, the right edge of the
                ' Amount column.
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(6) - Grafic.MeasureString(MyUserData, FontFormExternalNormal).Width - 30, YPosition + 1)

                'Betrag Firmenrechnung
                MyUserData = Format(AmountCompany, "0.00 €")
                ' Running sums are printed on every row, so the last row carries the month totals.
                ' Example: 10.00 with payment 0 and then 20.00 with payment 1 show 0.00 € and
                ' 10.00 € on the first row, 20.00 € and 10.00 € on the second.
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(7) - Grafic.MeasureString(MyUserData, FontFormExternalNormal).Width - 1, YPosition + 1)

                'Betrag private Rechnung
                MyUserData = Format(AmountPrivat, "0.00 €")
                ' Right-aligned against boundary 8, the right end of the row rules.
                Grafic.DrawString(MyUserData, FontFormExternalNormal, BrushBlack, ArrayCellWidth(8) - Grafic.MeasureString(MyUserData, FontFormExternalNormal).Width - 1, YPosition + 1)

                'YPosistion direkt in Zeichenroutine des Textes anpassen, da sonst der Rahmen blödsinnige Größen annehmen kann
                YPosition += Grafic.MeasureString("T", FontFormExternalNormal).Height + 2

            Next

            'Rahmen-Unterseite zeichnen
            Grafic.DrawLine(LinePen, ArrayCellWidth(0), YPosition, ArrayCellWidth(8), YPosition)

            'PageValue wieder auf 1 setzen
            Page = 1

            'Printdokument beenden
            e.HasMorePages = False

        End If

        'Zeichenobjekte freigeben
        LinePen.Dispose()
        ' Released on both branches once drawing is finished; the next PrintPage call creates a
        ' new set.
        PenBoldFrame.Dispose()
        FontFormUserNormal.Dispose()
        FontFormUserBold.Dispose()
        FontFormReportNormal.Dispose()
        FontFormReportItalic.Dispose()
        FontFormExternalNormal.Dispose()
        FontFormExternalBold.Dispose()
        FontFormHeaderNormal.Dispose()
        FontFormHeaderBig.Dispose()
        BrushBlack.Dispose()
        BrushBlue.Dispose()

    End Sub

    ''' <summary>
    ''' Wandelt ein Summenergebnis in Decimal um; DBNull ergibt 0
    ''' </summary>
    Private Shared Function ToAmount(ByVal Value As Object) As Decimal
        ' Compute returns DBNull for SUM when no rows match; mapping that to 0 lets the payback
        ' and total figures add partial sums without a DBNull check at each step.
        If IsDBNull(Value) Then Return 0
        ' Any other value is converted with CDec, so a non-numeric result would throw here.
        Return CDec(Value)
    End Function

End Class
