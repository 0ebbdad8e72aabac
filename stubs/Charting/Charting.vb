' Stand-in for System.Windows.Forms.DataVisualization.Charting: keeps areas, series, points and titles and paints the title and each series' values as text.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Each enum lists only a few of the library's members, so their numeric values need not match
    ''' the library's. The chart keeps every setting it is given, but paints only text.
    ''' </summary>
    Public Enum AntiAliasingStyles
        All
    End Enum

    Public Enum TextAntiAliasingQuality
        High
    End Enum

    Public Enum ChartHatchStyle
        DashedHorizontal
    End Enum

    Public Enum GradientStyle
        DiagonalRight
    End Enum

    Public Enum ChartDashStyle
        DashDot
    End Enum

    Public Enum AreaAlignmentOrientations
        Vertical
    End Enum

    Public Enum LightStyle
        Realistic
    End Enum

    Public Enum SeriesChartType
        StackedColumn
        Line
        Pie
    End Enum

    Public Enum MarkerStyle
        Circle
    End Enum

    Public Enum ChartValueType
        [String]
        [Single]
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
    End Class

    ' Items are reached by index or by name; Add(name) makes a new element with that name.
    Public Class ChartElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        ''' <summary>
        ''' Duplicate names are accepted here, and the lookup by name returns the first match. The
        ''' library rejects a second element with the same name.
        ''' </summary>
        Public Overloads Function Add(Name As String) As T
            Dim Element As New T With {.Name = Name}
            Add(Element)
            Return Element
        End Function

        Default Public Overloads ReadOnly Property Item(Name As String) As T
            Get
                ' A missing name throws InvalidOperationException from First here, where the
                ' library throws ArgumentException.
                Return Me.First(Function(Element) Element.Name = Name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property ChartAreas As New ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As New ChartElementCollection(Of Series)
        Public ReadOnly Property Titles As New ChartElementCollection(Of Title)

        Public Property AntiAliasing As AntiAliasingStyles
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public Property BackSecondaryColor As Color
        Public Property BackHatchStyle As ChartHatchStyle
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderlineColor As Color
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property BorderlineWidth As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' The callers change points between BeginInit and EndInit; EndInit shows the new state.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' The first title, then per series a colour box, its legend text and its values, wrapped to the width.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Width As Single = ClientSize.Width
            Dim Y As Single = 0
            ' Only the first title is painted, always from the top left, and its Alignment,
            ' BackColor and BorderColor are ignored. Chart areas and Legend.Enabled are ignored
            ' too, unlike the library.
            If Titles.Count > 0 AndAlso Not String.IsNullOrEmpty(Titles(0).Text) Then
                Dim TitleFont As Font = If(Titles(0).Font, Font)
                Dim Height As Single = e.Graphics.MeasureString(Titles(0).Text, TitleFont, CInt(Width)).Height
                Using Brush As New SolidBrush(If(Titles(0).ForeColor.IsEmpty, ForeColor, Titles(0).ForeColor))
                    e.Graphics.DrawString(Titles(0).Text, TitleFont, Brush, New RectangleF(0, Y, Width, Height))
                End Using
                Y += Height + 4
            End If
            For Each Item As Series In Series
                Dim Values As New List(Of String)
                For Each Point As DataPoint In Item.Points
                    Dim Value As String = Point.YValues(0).ToString(If(Item.LabelFormat, "0.##"))
                    Values.Add(If(String.IsNullOrEmpty(Point.AxisLabel), Value, Point.AxisLabel & " " & Value))
                Next
                Dim Text As String = If(String.IsNullOrEmpty(Item.LegendText), Item.Name, Item.LegendText) & ": " & String.Join(", ", Values)
                Dim Height As Single = e.Graphics.MeasureString(Text, Font, CInt(Width) - 16).Height
                ' A series whose Color was never set gets a fully transparent box here, while the
                ' library takes its colour from a palette.
                Using Box As New SolidBrush(Item.Color), Brush As New SolidBrush(ForeColor)
                    e.Graphics.FillRectangle(Box, 0, Y + 3, 12, 12)
                    e.Graphics.DrawString(Text, Font, Brush, New RectangleF(16, Y, Width - 16, Height))
                End Using
                Y += Height + 4
            Next
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property BackColor As Color
        Public Property AlignmentOrientation As AreaAlignmentOrientations
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer
        Public Property Rotation As Integer
        Public Property LightStyle As LightStyle
        Public Property PointDepth As Integer
    End Class

    Public Class Axis
        Public Property Title As String
        Public Property Interval As Double
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property BackColor As Color
        Public Property Enabled As Boolean = True
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Alignment As ContentAlignment
    End Class

    ' Colour and named custom properties ("DrawingStyle", "Exploded"), shared by series and points.
    Public Class DataPointCustomProperties
        Inherits ChartNamedElement
        Private ReadOnly CustomProperties As New Dictionary(Of String, String)

        Public Property Color As Color

        Default Public Property Item(Name As String) As String
            Get
                Dim Value As String = Nothing
                CustomProperties.TryGetValue(Name, Value)
                Return Value
            End Get
            Set(Value As String)
                CustomProperties(Name) = Value
            End Set
        End Property
    End Class

    Public Class Series
        Inherits DataPointCustomProperties
        Public ReadOnly Property Points As New DataPointCollection
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property LegendText As String
        Public Property ChartType As SeriesChartType
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property IsValueShownAsLabel As Boolean
        Public Property ToolTip As String
        Public Property ShadowOffset As Integer
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property LabelBackColor As Color
        Public Property LabelForeColor As Color
        Public Property LabelFormat As String
    End Class

    Public Class DataPoint
        Inherits DataPointCustomProperties
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Overloads Function Add(ParamArray YValue As Double()) As DataPoint
            Dim Point As New DataPoint With {.YValues = YValue}
            Add(Point)
            Return Point
        End Function

        ' The X value is kept as the point's label (the callers pass month names).
        Public Function AddXY(XValue As Object, ParamArray YValue As Object()) As Integer
            Add(New DataPoint With {.AxisLabel = Convert.ToString(XValue), .YValues = YValue.Select(AddressOf Convert.ToDouble).ToArray})
            Return Count - 1
        End Function

        Public Function AddY(ParamArray YValue As Object()) As Integer
            Add(New DataPoint With {.YValues = YValue.Select(AddressOf Convert.ToDouble).ToArray})
            Return Count - 1
        End Function
    End Class

End Namespace
