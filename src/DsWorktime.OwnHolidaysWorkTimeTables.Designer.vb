Option Strict Off
Option Explicit On

Partial Public Class DsWorktime
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OwnHolidaysDataTable
        Inherits Global.System.Data.TypedTableBase(Of OwnHolidaysRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OwnHolidaysRowDeletingEvent) Is Nothing) Then
                RaiseEvent OwnHolidaysRowDeleting(Me, New OwnHolidaysRowChangeEvent(CType(e.Row,OwnHolidaysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveOwnHolidaysRow(ByVal row As OwnHolidaysRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsWorktime = New DsWorktime()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "OwnHolidaysDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class WorkTimeDataTable
        Inherits Global.System.Data.TypedTableBase(Of WorkTimeRow)
        
        Private columnWt_Date As Global.System.Data.DataColumn
        
        Private columnWt_KW As Global.System.Data.DataColumn
        
        Private columnWt_DayTyp As Global.System.Data.DataColumn
        
        Private columnWt_Begin As Global.System.Data.DataColumn
        
        Private columnWt_End As Global.System.Data.DataColumn
        
        Private columnWt_Break As Global.System.Data.DataColumn
        
        Private columnWt_Hours As Global.System.Data.DataColumn
        
        Private columnWt_OverHrs As Global.System.Data.DataColumn
        
        Private columnWt_Hrs025 As Global.System.Data.DataColumn
        
        Private columnWt_Hrs050 As Global.System.Data.DataColumn
        
        Private columnWt_Hrs100 As Global.System.Data.DataColumn
        
        Private columnWt_Hrs200 As Global.System.Data.DataColumn
        
        Private columnWt_Note As Global.System.Data.DataColumn
        
        Private columnWt_HrsReal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "WorkTime"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_KWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_KW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_DayTypColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_DayTyp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_BeginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Begin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_EndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_End
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_BreakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Break
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_HoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Hours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_OverHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_OverHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_Hrs025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Hrs025
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_Hrs050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Hrs050
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_Hrs100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Hrs100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_Hrs200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Hrs200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_Note
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Wt_HrsRealColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWt_HrsReal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkTimeRow
            Get
                Return CType(Me.Rows(index),WorkTimeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event WorkTimeRowChanging As WorkTimeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event WorkTimeRowChanged As WorkTimeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event WorkTimeRowDeleting As WorkTimeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event WorkTimeRowDeleted As WorkTimeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddWorkTimeRow(ByVal row As WorkTimeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddWorkTimeRow(ByVal Wt_Date As Date, ByVal Wt_KW As Short, ByVal Wt_DayTyp As Short, ByVal Wt_Begin As Short, ByVal Wt_End As Short, ByVal Wt_Break As Single, ByVal Wt_Hours As Single, ByVal Wt_OverHrs As Single, ByVal Wt_Hrs025 As Single, ByVal Wt_Hrs050 As Single, ByVal Wt_Hrs100 As Single, ByVal Wt_Hrs200 As Single, ByVal Wt_Note As String, ByVal Wt_HrsReal As Single) As WorkTimeRow
            Dim rowWorkTimeRow As WorkTimeRow = CType(Me.NewRow,WorkTimeRow)
            Dim columnValuesArray() As Object = New Object() {Wt_Date, Wt_KW, Wt_DayTyp, Wt_Begin, Wt_End, Wt_Break, Wt_Hours, Wt_OverHrs, Wt_Hrs025, Wt_Hrs050, Wt_Hrs100, Wt_Hrs200, Wt_Note, Wt_HrsReal}
            rowWorkTimeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkTimeRow)
            Return rowWorkTimeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddWorkTimeRow(ByVal Wt_Date As Date, ByVal Wt_KW As Short, ByVal Wt_DayTyp As Short, ByVal Wt_Begin As Short, ByVal Wt_End As Short, ByVal Wt_Break As Single, ByVal Wt_Hours As Single, ByVal Wt_OverHrs As Single, ByVal Wt_Hrs025 As Single, ByVal Wt_Hrs050 As Single, ByVal Wt_Hrs100 As Single, ByVal Wt_Hrs200 As Single, ByVal Wt_Note As String) As WorkTimeRow
            Dim rowWorkTimeRow As WorkTimeRow = CType(Me.NewRow,WorkTimeRow)
            Dim columnValuesArray() As Object = New Object() {Wt_Date, Wt_KW, Wt_DayTyp, Wt_Begin, Wt_End, Wt_Break, Wt_Hours, Wt_OverHrs, Wt_Hrs025, Wt_Hrs050, Wt_Hrs100, Wt_Hrs200, Wt_Note, Nothing}
            rowWorkTimeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkTimeRow)
            Return rowWorkTimeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByWt_Date(ByVal Wt_Date As Date) As WorkTimeRow
            Return CType(Me.Rows.Find(New Object() {Wt_Date}),WorkTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkTimeDataTable = CType(MyBase.Clone,WorkTimeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkTimeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWt_Date = MyBase.Columns("Wt_Date")
            Me.columnWt_KW = MyBase.Columns("Wt_KW")
            Me.columnWt_DayTyp = MyBase.Columns("Wt_DayTyp")
            Me.columnWt_Begin = MyBase.Columns("Wt_Begin")
            Me.columnWt_End = MyBase.Columns("Wt_End")
            Me.columnWt_Break = MyBase.Columns("Wt_Break")
            Me.columnWt_Hours = MyBase.Columns("Wt_Hours")
            Me.columnWt_OverHrs = MyBase.Columns("Wt_OverHrs")
            Me.columnWt_Hrs025 = MyBase.Columns("Wt_Hrs025")
            Me.columnWt_Hrs050 = MyBase.Columns("Wt_Hrs050")
            Me.columnWt_Hrs100 = MyBase.Columns("Wt_Hrs100")
            Me.columnWt_Hrs200 = MyBase.Columns("Wt_Hrs200")
            Me.columnWt_Note = MyBase.Columns("Wt_Note")
            Me.columnWt_HrsReal = MyBase.Columns("Wt_HrsReal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWt_Date = New Global.System.Data.DataColumn("Wt_Date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Date)
            Me.columnWt_KW = New Global.System.Data.DataColumn("Wt_KW", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_KW)
            Me.columnWt_DayTyp = New Global.System.Data.DataColumn("Wt_DayTyp", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_DayTyp)
            Me.columnWt_Begin = New Global.System.Data.DataColumn("Wt_Begin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Begin)
            Me.columnWt_End = New Global.System.Data.DataColumn("Wt_End", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_End)
            Me.columnWt_Break = New Global.System.Data.DataColumn("Wt_Break", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Break)
            Me.columnWt_Hours = New Global.System.Data.DataColumn("Wt_Hours", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Hours)
            Me.columnWt_OverHrs = New Global.System.Data.DataColumn("Wt_OverHrs", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_OverHrs)
            Me.columnWt_Hrs025 = New Global.System.Data.DataColumn("Wt_Hrs025", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Hrs025)
            Me.columnWt_Hrs050 = New Global.System.Data.DataColumn("Wt_Hrs050", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Hrs050)
            Me.columnWt_Hrs100 = New Global.System.Data.DataColumn("Wt_Hrs100", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Hrs100)
            Me.columnWt_Hrs200 = New Global.System.Data.DataColumn("Wt_Hrs200", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Hrs200)
            Me.columnWt_Note = New Global.System.Data.DataColumn("Wt_Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_Note)
            Me.columnWt_HrsReal = New Global.System.Data.DataColumn("Wt_HrsReal", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWt_HrsReal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("WorkTimeKey1", New Global.System.Data.DataColumn() {Me.columnWt_Date}, true))
            Me.columnWt_Date.AllowDBNull = false
            Me.columnWt_Date.Unique = true
            Me.columnWt_Note.MaxLength = 100
            Me.columnWt_HrsReal.ReadOnly = true
            Me.columnWt_HrsReal.DefaultValue = CType(0,Single)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewWorkTimeRow() As WorkTimeRow
            Return CType(Me.NewRow,WorkTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkTimeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitExpressions()
            Me.Wt_HrsRealColumn.Expression = "WT_Hours+WT_Hrs025*0.25+WT_Hrs050*0.5+WT_Hrs100+WT_Hrs200*2"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WorkTimeRowChangedEvent) Is Nothing) Then
                RaiseEvent WorkTimeRowChanged(Me, New WorkTimeRowChangeEvent(CType(e.Row,WorkTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WorkTimeRowChangingEvent) Is Nothing) Then
                RaiseEvent WorkTimeRowChanging(Me, New WorkTimeRowChangeEvent(CType(e.Row,WorkTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WorkTimeRowDeletedEvent) Is Nothing) Then
                RaiseEvent WorkTimeRowDeleted(Me, New WorkTimeRowChangeEvent(CType(e.Row,WorkTimeRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
