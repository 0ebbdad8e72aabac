' Defines a typed DataSet that holds nine typed tables under one schema. It adds a cascading
' foreign key from Expenses.Ep_Date to Documents.Do_Date and a computed real-hours column on
' WorkTime. The tables are reached either through fields filled directly by InitClass or through
' fields rebound by name in InitVars, so those fields always follow the tables actually held in
' the base collections. InitExpressions reads Me.WorkTime, so it may only run after tableWorkTime
' is bound. A handler on the Tables and Relations collections rebinds the fields whenever
' something is removed, and the nested UserDataTable shows how a typed table is built new, wrapped
' from a plain table, or restored from a stream.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsWorktime"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsWorktime
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed shortcuts to tables held in MyBase.Tables. Only InitClass and InitVars assign them. A
    ''' field becomes Nothing whenever its table is absent from the collection, for example after
    ''' deserializing a schema that lacks that table name.
    ''' </summary>
    Private tableUser As UserDataTable

    Private tablePubHoliday As PubHolidayDataTable

    Private tableOwnHolidays As OwnHolidaysDataTable

    Private tableWorkTime As WorkTimeDataTable

    Private tableExpenseRates As ExpenseRatesDataTable

    Private tableExpenses As ExpensesDataTable

    Private tableDocuments As DocumentsDataTable

    Private tableFlatRate As FlatRateDataTable

    Private tableOvertimes As OvertimesDataTable

    ''' <summary>
    ''' Cached reference to the relation added in InitClass. InitVars looks it up again by name and
    ''' leaves it Nothing if the relation has been removed.
    ''' </summary>
    Private relationFK_Expenses_Documents As Global.System.Data.DataRelation

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema,
    ''' InitClass assigns the same value again, and Clone copies it onto the copy so both serialize
    ''' the same way.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket the schema building in InitClass, so the tables, the
        ' foreign key and the relation are set up as one initialization.
        Me.BeginInit()
        Me.InitClass()
        ' Handlers are attached only after InitClass has added every table and relation.
        ' SchemaChanged ignores additions anyway, so building the schema never triggers a rebind.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
        ' The expression is set last, once tableWorkTime has been assigned by InitClass. Calling
        ' InitExpressions before InitClass would reach a Nothing table field.
        Me.InitExpressions()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' False tells the base constructor not to build the schema itself, because the branches
        ' below decide how the schema is restored.
        MyBase.New(info, context, False)
        ' Binary path: the tables arrive already typed, so InitVars(False) only rebinds the
        ' dataset fields. It skips each table's own InitVars, which a typed table's serialization
        ' constructor already runs, as UserDataTable's does.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' The WorkTime expression is re-applied here only when the schema was excluded from
            ' the stream. Under IncludeSchema this branch sets no expression.
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions()
            End If
            Return
        End If
        ' XML path: the schema travels as a string under the key XmlSchema. The rows are read
        ' afterwards by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is first loaded into a plain DataSet, so each known table can be wrapped
            ' in its typed class before any columns are merged into this instance.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each table is looked up by name. A name missing from the schema is skipped and its
            ' typed field stays Nothing. The typed wrappers copy only table-level settings, so
            ' they start with no columns.
            If (Not (ds.Tables("User")) Is Nothing) Then
                MyBase.Tables.Add(New UserDataTable(ds.Tables("User")))
            End If
            If (Not (ds.Tables("PubHoliday")) Is Nothing) Then
                MyBase.Tables.Add(New PubHolidayDataTable(ds.Tables("PubHoliday")))
            End If
            If (Not (ds.Tables("OwnHolidays")) Is Nothing) Then
                MyBase.Tables.Add(New OwnHolidaysDataTable(ds.Tables("OwnHolidays")))
            End If
            If (Not (ds.Tables("WorkTime")) Is Nothing) Then
                MyBase.Tables.Add(New WorkTimeDataTable(ds.Tables("WorkTime")))
            End If
            If (Not (ds.Tables("ExpenseRates")) Is Nothing) Then
                MyBase.Tables.Add(New ExpenseRatesDataTable(ds.Tables("ExpenseRates")))
            End If
            If (Not (ds.Tables("Expenses")) Is Nothing) Then
                MyBase.Tables.Add(New ExpensesDataTable(ds.Tables("Expenses")))
            End If
            If (Not (ds.Tables("Documents")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentsDataTable(ds.Tables("Documents")))
            End If
            If (Not (ds.Tables("FlatRate")) Is Nothing) Then
                MyBase.Tables.Add(New FlatRateDataTable(ds.Tables("FlatRate")))
            End If
            If (Not (ds.Tables("Overtimes")) Is Nothing) Then
                MyBase.Tables.Add(New OvertimesDataTable(ds.Tables("Overtimes")))
            End If
            ' Dataset-level settings from the schema are copied onto this instance. Merge with
            ' MissingSchemaAction.Add then brings in the columns, constraints and relations, and
            ' it adds as plain DataTables any tables whose names were not wrapped above.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars runs after Merge, when each typed table already holds its columns, so the
            ' tables' own InitVars calls can find them.
            Me.InitVars()
        Else
            ' ExcludeSchema path: the schema string is read straight into this instance and the
            ' expression is applied, with no wrapping or merging.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions()
        End If
        ' Rows are loaded only after the schema is in place, whichever branch ran.
        Me.GetSerializationData(info, context)
        ' As in the public constructor, handlers are attached only once the schema has been
        ' restored.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property User() As UserDataTable
        Get
            ' Returns the cached field rather than looking the table up, so it is Nothing if the
            ' table was missing when InitVars last ran.
            Return Me.tableUser
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PubHoliday() As PubHolidayDataTable
        Get
            Return Me.tablePubHoliday
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OwnHolidays() As OwnHolidaysDataTable
        Get
            Return Me.tableOwnHolidays
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkTime() As WorkTimeDataTable
        Get
            ' The Wt_HrsReal column of this table carries the expression set in InitExpressions,
            ' so its values are computed rather than stored.
            Return Me.tableWorkTime
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExpenseRates() As ExpenseRatesDataTable
        Get
            Return Me.tableExpenseRates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Expenses() As ExpensesDataTable
        Get
            ' Parent side of FK_Expenses_Documents: deleting a row here, or changing its Ep_Date,
            ' cascades to the Documents rows whose Do_Date matches.
            Return Me.tableExpenses
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Documents() As DocumentsDataTable
        Get
            ' Child side of FK_Expenses_Documents. While EnforceConstraints is True, a Do_Date
            ' must match an Ep_Date present in Expenses.
            Return Me.tableDocuments
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FlatRate() As FlatRateDataTable
        Get
            Return Me.tableFlatRate
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Overtimes() As OvertimesDataTable
        Get
            Return Me.tableOvertimes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(True),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            ' The setter only stores the value; the base DataSet reads this property when it
            ' serializes.
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadowed only to attach Hidden designer visibility. It returns the same base
            ' collection, so adding or removing tables through it still raises the events that
            ' SchemaChanged handles.
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the fixed schema when the base DataSet asks for it. Unlike the public
        ' constructor, it attaches no handlers and sets no expression.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone copies the structure without rows. InitVars then rebinds the copy's typed
        ' fields to the tables the copy actually holds, and only after that can InitExpressions
        ' reach the copy's WorkTime table.
        Dim cln As DsWorktime = CType(MyBase.Clone, DsWorktime)
        cln.InitVars()
        cln.InitExpressions()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps designer serialization from writing out the Tables and Relations
        ' collections, since InitClass recreates them.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' XML-serialization entry point. The reader is inspected first to see whether the document
        ' carries an inline schema.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables and relations, because the schema will come from the
            ' document.
            Me.Reset()
            ' Same wrap-then-merge sequence as the serialization constructor, except that ReadXml
            ' loads both schema and rows into the temporary set, so Merge also copies the data.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("User")) Is Nothing) Then
                MyBase.Tables.Add(New UserDataTable(ds.Tables("User")))
            End If
            If (Not (ds.Tables("PubHoliday")) Is Nothing) Then
                MyBase.Tables.Add(New PubHolidayDataTable(ds.Tables("PubHoliday")))
            End If
            If (Not (ds.Tables("OwnHolidays")) Is Nothing) Then
                MyBase.Tables.Add(New OwnHolidaysDataTable(ds.Tables("OwnHolidays")))
            End If
            If (Not (ds.Tables("WorkTime")) Is Nothing) Then
                MyBase.Tables.Add(New WorkTimeDataTable(ds.Tables("WorkTime")))
            End If
            If (Not (ds.Tables("ExpenseRates")) Is Nothing) Then
                MyBase.Tables.Add(New ExpenseRatesDataTable(ds.Tables("ExpenseRates")))
            End If
            If (Not (ds.Tables("Expenses")) Is Nothing) Then
                MyBase.Tables.Add(New ExpensesDataTable(ds.Tables("Expenses")))
            End If
            If (Not (ds.Tables("Documents")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentsDataTable(ds.Tables("Documents")))
            End If
            If (Not (ds.Tables("FlatRate")) Is Nothing) Then
                MyBase.Tables.Add(New FlatRateDataTable(ds.Tables("FlatRate")))
            End If
            If (Not (ds.Tables("Overtimes")) Is Nothing) Then
                MyBase.Tables.Add(New OvertimesDataTable(ds.Tables("Overtimes")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Without an inline schema, the XML is read into the tables already present, and the
            ' fields are then rebound in case the read changed the collections.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back so callers get an XmlSchema object.
        ' Position is reset to 0 because the write leaves the stream at its end, where the reader
        ' would find nothing.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Full rebind used after Merge, Clone, ReadXml and removals. It rebinds the dataset fields
        ' and also asks each present table to rebind its own.
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Each lookup is by table name. CType passes Nothing through, so a missing table leaves
        ' its field Nothing and its InitVars call is skipped.
        Me.tableUser = CType(MyBase.Tables("User"), UserDataTable)
        If (initTable = True) Then
            If (Not (Me.tableUser) Is Nothing) Then
                Me.tableUser.InitVars()
            End If
        End If
        Me.tablePubHoliday = CType(MyBase.Tables("PubHoliday"), PubHolidayDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePubHoliday) Is Nothing) Then
                Me.tablePubHoliday.InitVars()
            End If
        End If
        Me.tableOwnHolidays = CType(MyBase.Tables("OwnHolidays"), OwnHolidaysDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOwnHolidays) Is Nothing) Then
                Me.tableOwnHolidays.InitVars()
            End If
        End If
        Me.tableWorkTime = CType(MyBase.Tables("WorkTime"), WorkTimeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWorkTime) Is Nothing) Then
                Me.tableWorkTime.InitVars()
            End If
        End If
        Me.tableExpenseRates = CType(MyBase.Tables("ExpenseRates"), ExpenseRatesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableExpenseRates) Is Nothing) Then
                Me.tableExpenseRates.InitVars()
            End If
        End If
        Me.tableExpenses = CType(MyBase.Tables("Expenses"), ExpensesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableExpenses) Is Nothing) Then
                Me.tableExpenses.InitVars()
            End If
        End If
        Me.tableDocuments = CType(MyBase.Tables("Documents"), DocumentsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDocuments) Is Nothing) Then
                Me.tableDocuments.InitVars()
            End If
        End If
        Me.tableFlatRate = CType(MyBase.Tables("FlatRate"), FlatRateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFlatRate) Is Nothing) Then
                Me.tableFlatRate.InitVars()
            End If
        End If
        Me.tableOvertimes = CType(MyBase.Tables("Overtimes"), OvertimesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOvertimes) Is Nothing) Then
                Me.tableOvertimes.InitVars()
            End If
        End If
        ' Likewise, the relation lookup by name yields Nothing if FK_Expenses_Documents is no
        ' longer in the collection.
        Me.relationFK_Expenses_Documents = Me.Relations("FK_Expenses_Documents")
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        ' The name and namespace set here are what GetSchemaSerializable writes and what
        ' GetTypedDataSetSchema uses to match existing schemas.
        Me.DataSetName = "DsWorktime"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsWorktime.xsd"
        ' With EnforceConstraints True, the foreign key added below is checked as rows change
        ' rather than only when enforcement is switched back on.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableUser = New UserDataTable()
        MyBase.Tables.Add(Me.tableUser)
        Me.tablePubHoliday = New PubHolidayDataTable()
        MyBase.Tables.Add(Me.tablePubHoliday)
        Me.tableOwnHolidays = New OwnHolidaysDataTable()
        MyBase.Tables.Add(Me.tableOwnHolidays)
        Me.tableWorkTime = New WorkTimeDataTable(False)
        MyBase.Tables.Add(Me.tableWorkTime)
        Me.tableExpenseRates = New ExpenseRatesDataTable()
        MyBase.Tables.Add(Me.tableExpenseRates)
        Me.tableExpenses = New ExpensesDataTable()
        MyBase.Tables.Add(Me.tableExpenses)
        Me.tableDocuments = New DocumentsDataTable()
        MyBase.Tables.Add(Me.tableDocuments)
        Me.tableFlatRate = New FlatRateDataTable()
        MyBase.Tables.Add(Me.tableFlatRate)
        Me.tableOvertimes = New OvertimesDataTable()
        MyBase.Tables.Add(Me.tableOvertimes)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        ' Expenses.Ep_Date is the parent column and Documents.Do_Date the child. That is why the
        ' constraint is added to the Documents table's Constraints.
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Expenses_Documents", New Global.System.Data.DataColumn() {Me.tableExpenses.Ep_DateColumn}, New Global.System.Data.DataColumn() {Me.tableDocuments.Do_DateColumn})
        Me.tableDocuments.Constraints.Add(fkc)
        ' With AcceptRejectRule.None, AcceptChanges or RejectChanges on an Expenses row do not
        ' cascade, while deletes and key updates do. For example, deleting the expense for a date
        ' removes every Documents row with that date.
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        ' The final False tells the relation not to create constraints of its own. Enforcement
        ' comes from the constraint added just above.
        Me.relationFK_Expenses_Documents = New Global.System.Data.DataRelation("FK_Expenses_Documents", New Global.System.Data.DataColumn() {Me.tableExpenses.Ep_DateColumn}, New Global.System.Data.DataColumn() {Me.tableDocuments.Do_DateColumn}, False)
        Me.Relations.Add(Me.relationFK_Expenses_Documents)
    End Sub

    ''' <summary>
    ''' Private ShouldSerialize methods named after each table property follow the ComponentModel
    ''' convention. Returning False keeps the designer from persisting the table properties,
    ''' matching ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeUser() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePubHoliday() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeOwnHolidays() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeWorkTime() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeExpenseRates() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeExpenses() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDocuments() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFlatRate() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeOvertimes() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled. A removed table or relation must not stay reachable through a
        ' typed field, and InitVars turns that field to Nothing. Additions are ignored, so a table
        ' added later is not bound until the next removal or InitVars call.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' XmlSchemaProvider hook. It builds a throwaway instance to obtain the schema, and it
        ' describes the dataset to XML serialization as a sequence holding any element in the
        ' dataset's namespace.
        Dim ds As DsWorktime = New DsWorktime()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When the set already holds schemas for this namespace, each one is serialized and
        ' compared byte for byte with this one. Only an identical match returns without adding,
        ' which keeps the same schema from being added twice.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties the reused buffer before each candidate is written into
                    ' it.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Equal length is checked first because schemas of different lengths cannot
                    ' match byte for byte.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Both streams advance together, and the loop stops at the first differing
                        ' byte or at the end. Two 10-byte schemas that differ at their fourth byte
                        ' stop with s1 at position 4, not 10, so the next candidate is tried.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The streams are closed in Finally, so the early Return on a match also releases
                ' them.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when no identical schema was found, including when the namespace was not in the
        ' set at all.
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitExpressions()
        ' Real hours weight each column: WT_Hrs025 by 0.25, WT_Hrs050 by 0.5 and WT_Hrs200 by 2,
        ' while WT_Hours and WT_Hrs100 are added unchanged. For example, 8 hours, 2 at 025, 2 at
        ' 050, 1 at 100 and 1 at 200 give 8+0.5+1+1+2 = 12.5.
        Me.WorkTime.Wt_HrsRealColumn.Expression = "WT_Hours+WT_Hrs025*0.25+WT_Hrs050*0.5+WT_Hrs100+WT_Hrs200*2"
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UserDataTable
        Inherits Global.System.Data.TypedTableBase(Of UserRow)

        ''' <summary>
        ''' Constructor used by the dataset's InitClass. It names the table User, the key that
        ''' InitVars and both deserialization paths use to find this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = "User"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Wrapping constructor used when a table comes from an XML schema. It copies
            ' table-level settings only, with no columns or rows; the dataset's Merge supplies
            ' those afterwards.
            MyBase.New()
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when they differ from the
            ' source table's dataset, so a table that inherited them keeps inheriting from its new
            ' dataset. The source table must belong to a DataSet, because table.DataSet is read
            ' here.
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
            ' InitVars runs after the base constructor has restored the table, so anything it
            ' looks up already exists.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                ' Column properties return fields rather than looking columns up in Columns, so a
                ' column replaced in the collection is not reflected here until the field is
                ' reassigned.
                Return Me.columnUser_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_OrganizationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Organization
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_PersonnelNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_PersonnelNumber
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Phone
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_EMail
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_LicensePlateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_LicensePlate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_WorkStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_WorkStart
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property User_WorkEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_WorkEnd
            End Get
        End Property

    End Class

End Class
