' Stand-in for Microsoft.Office.Interop.Excel: keeps the cell values written and saves each sheet as <sheet name>.csv in the temp folder.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlWindowState
        xlMaximized
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayFullScreen As Boolean
        Public Property WindowState As XlWindowState
        Public ReadOnly Property Workbooks As New Workbooks
        Public ReadOnly Property ActiveWindow As New Window
    End Class

    Public Class Window
        ' There is no window to bring forward; the sheets are saved as they are written.
        Public Sub Activate()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property
    End Class

    Public Class Sheets
        ' A new workbook holds one sheet.
        Private ReadOnly List As New List(Of Worksheet) From {New Worksheet With {.Name = "Sheet1"}}

        ' Index counts from 1, as in Excel.
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly Values As New Dictionary(Of (Integer, Integer), Object)
        Private MaxRow, MaxColumn As Integer

        Public Property Name As String

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ' The address is not parsed: the callers only format whole rows and columns through it.
        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Return New Range(Me)
        End Function

        Friend Property Value(Row As Integer, Column As Integer) As Object
            Get
                Dim Result As Object = Nothing
                Values.TryGetValue((Row, Column), Result)
                Return Result
            End Get
            Set(NewValue As Object)
                Values((Row, Column)) = NewValue
                MaxRow = Math.Max(MaxRow, Row)
                MaxColumn = Math.Max(MaxColumn, Column)
                Save()
            End Set
        End Property

        ' Writes the sheet as <Name>.csv in the temp folder, so that what an export wrote can be read.
        Private Sub Save()
            Dim Csv As New StringBuilder
            For Row As Integer = 1 To MaxRow
                Dim Fields As New List(Of String)
                For Column As Integer = 1 To MaxColumn
                    Fields.Add(CsvField(Value(Row, Column)))
                Next
                Csv.AppendLine(String.Join(",", Fields))
            Next
            File.WriteAllText(Path.Combine(Path.GetTempPath(), Name & ".csv"), Csv.ToString, Encoding.UTF8)
        End Sub

        Private Shared Function CsvField(Value As Object) As String
            Dim Text As String
            If TypeOf Value Is Date Then
                Text = CDate(Value).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Else
                Text = Convert.ToString(Value, CultureInfo.InvariantCulture)
            End If
            If Text.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                Text = """" & Text.Replace("""", """""") & """"
            End If
            Return Text
        End Function
    End Class

    Public Class Range
        Private ReadOnly Sheet As Worksheet

        Friend Sub New(Sheet As Worksheet)
            Me.Sheet = Sheet
        End Sub

        Public ReadOnly Property Font As New Font
        Public Property ColumnWidth As Double
        Public Property NumberFormat As String

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet)
            End Get
        End Property

        ' The callers index only the sheet's Cells, so row and column count from A1.
        Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Return Sheet.Value(CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(Value As Object)
                Sheet.Value(CInt(RowIndex), CInt(ColumnIndex)) = Value
            End Set
        End Property
    End Class

    Public Class Font
        Public Property Bold As Boolean
    End Class

End Namespace
