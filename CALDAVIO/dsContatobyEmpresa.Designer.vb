Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsContatobyEmpresa"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsContatobyEmpresa
    Inherits Global.System.Data.DataSet
    
    Private tableView_ContatoByEmpresa As View_ContatoByEmpresaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("View_ContatoByEmpresa")) Is Nothing) Then
                MyBase.Tables.Add(New View_ContatoByEmpresaDataTable(ds.Tables("View_ContatoByEmpresa")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property View_ContatoByEmpresa() As View_ContatoByEmpresaDataTable
        Get
            Return Me.tableView_ContatoByEmpresa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsContatobyEmpresa = CType(MyBase.Clone,dsContatobyEmpresa)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("View_ContatoByEmpresa")) Is Nothing) Then
                MyBase.Tables.Add(New View_ContatoByEmpresaDataTable(ds.Tables("View_ContatoByEmpresa")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableView_ContatoByEmpresa = CType(MyBase.Tables("View_ContatoByEmpresa"),View_ContatoByEmpresaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_ContatoByEmpresa) Is Nothing) Then
                Me.tableView_ContatoByEmpresa.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsContatobyEmpresa"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsContatobyEmpresa.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableView_ContatoByEmpresa = New View_ContatoByEmpresaDataTable()
        MyBase.Tables.Add(Me.tableView_ContatoByEmpresa)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeView_ContatoByEmpresa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsContatobyEmpresa = New dsContatobyEmpresa()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub View_ContatoByEmpresaRowChangeEventHandler(ByVal sender As Object, ByVal e As View_ContatoByEmpresaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class View_ContatoByEmpresaDataTable
        Inherits Global.System.Data.TypedTableBase(Of View_ContatoByEmpresaRow)
        
        Private columnNOME_EMP As Global.System.Data.DataColumn
        
        Private columnCODIGO_CONT As Global.System.Data.DataColumn
        
        Private columnCODIGO_EMP As Global.System.Data.DataColumn
        
        Private columnNOME_CONT As Global.System.Data.DataColumn
        
        Private columnDEPARTAMENTO_CONT As Global.System.Data.DataColumn
        
        Private columnCARGO_CONT As Global.System.Data.DataColumn
        
        Private columnTELEFONE_CONT As Global.System.Data.DataColumn
        
        Private columnCELULAR_CONT As Global.System.Data.DataColumn
        
        Private columnTELEFAX_CONT As Global.System.Data.DataColumn
        
        Private columnEMAIL_CONT As Global.System.Data.DataColumn
        
        Private columnATIVO As Global.System.Data.DataColumn
        
        Private columnATUALIZADO As Global.System.Data.DataColumn
        
        Private columnDATAATUALIZACAO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "View_ContatoByEmpresa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOME_EMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOME_EMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODIGO_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODIGO_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODIGO_EMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODIGO_EMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOME_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOME_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DEPARTAMENTO_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEPARTAMENTO_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CARGO_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCARGO_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TELEFONE_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTELEFONE_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CELULAR_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCELULAR_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TELEFAX_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTELEFAX_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EMAIL_CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMAIL_CONT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ATIVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnATIVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ATUALIZADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnATUALIZADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DATAATUALIZACAOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATAATUALIZACAO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As View_ContatoByEmpresaRow
            Get
                Return CType(Me.Rows(index),View_ContatoByEmpresaRow)
            End Get
        End Property
        
        Public Event View_ContatoByEmpresaRowChanging As View_ContatoByEmpresaRowChangeEventHandler
        
        Public Event View_ContatoByEmpresaRowChanged As View_ContatoByEmpresaRowChangeEventHandler
        
        Public Event View_ContatoByEmpresaRowDeleting As View_ContatoByEmpresaRowChangeEventHandler
        
        Public Event View_ContatoByEmpresaRowDeleted As View_ContatoByEmpresaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddView_ContatoByEmpresaRow(ByVal row As View_ContatoByEmpresaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddView_ContatoByEmpresaRow(ByVal NOME_EMP As String, ByVal CODIGO_CONT As Decimal, ByVal CODIGO_EMP As Decimal, ByVal NOME_CONT As String, ByVal DEPARTAMENTO_CONT As String, ByVal CARGO_CONT As String, ByVal TELEFONE_CONT As String, ByVal CELULAR_CONT As String, ByVal TELEFAX_CONT As String, ByVal EMAIL_CONT As String, ByVal ATIVO As Boolean, ByVal ATUALIZADO As Boolean, ByVal DATAATUALIZACAO As Date) As View_ContatoByEmpresaRow
            Dim rowView_ContatoByEmpresaRow As View_ContatoByEmpresaRow = CType(Me.NewRow,View_ContatoByEmpresaRow)
            Dim columnValuesArray() As Object = New Object() {NOME_EMP, CODIGO_CONT, CODIGO_EMP, NOME_CONT, DEPARTAMENTO_CONT, CARGO_CONT, TELEFONE_CONT, CELULAR_CONT, TELEFAX_CONT, EMAIL_CONT, ATIVO, ATUALIZADO, DATAATUALIZACAO}
            rowView_ContatoByEmpresaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowView_ContatoByEmpresaRow)
            Return rowView_ContatoByEmpresaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCODIGO_CONT(ByVal CODIGO_CONT As Decimal) As View_ContatoByEmpresaRow
            Return CType(Me.Rows.Find(New Object() {CODIGO_CONT}),View_ContatoByEmpresaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As View_ContatoByEmpresaDataTable = CType(MyBase.Clone,View_ContatoByEmpresaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New View_ContatoByEmpresaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNOME_EMP = MyBase.Columns("NOME_EMP")
            Me.columnCODIGO_CONT = MyBase.Columns("CODIGO_CONT")
            Me.columnCODIGO_EMP = MyBase.Columns("CODIGO_EMP")
            Me.columnNOME_CONT = MyBase.Columns("NOME_CONT")
            Me.columnDEPARTAMENTO_CONT = MyBase.Columns("DEPARTAMENTO_CONT")
            Me.columnCARGO_CONT = MyBase.Columns("CARGO_CONT")
            Me.columnTELEFONE_CONT = MyBase.Columns("TELEFONE_CONT")
            Me.columnCELULAR_CONT = MyBase.Columns("CELULAR_CONT")
            Me.columnTELEFAX_CONT = MyBase.Columns("TELEFAX_CONT")
            Me.columnEMAIL_CONT = MyBase.Columns("EMAIL_CONT")
            Me.columnATIVO = MyBase.Columns("ATIVO")
            Me.columnATUALIZADO = MyBase.Columns("ATUALIZADO")
            Me.columnDATAATUALIZACAO = MyBase.Columns("DATAATUALIZACAO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNOME_EMP = New Global.System.Data.DataColumn("NOME_EMP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME_EMP)
            Me.columnCODIGO_CONT = New Global.System.Data.DataColumn("CODIGO_CONT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGO_CONT)
            Me.columnCODIGO_EMP = New Global.System.Data.DataColumn("CODIGO_EMP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGO_EMP)
            Me.columnNOME_CONT = New Global.System.Data.DataColumn("NOME_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME_CONT)
            Me.columnDEPARTAMENTO_CONT = New Global.System.Data.DataColumn("DEPARTAMENTO_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEPARTAMENTO_CONT)
            Me.columnCARGO_CONT = New Global.System.Data.DataColumn("CARGO_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCARGO_CONT)
            Me.columnTELEFONE_CONT = New Global.System.Data.DataColumn("TELEFONE_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTELEFONE_CONT)
            Me.columnCELULAR_CONT = New Global.System.Data.DataColumn("CELULAR_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCELULAR_CONT)
            Me.columnTELEFAX_CONT = New Global.System.Data.DataColumn("TELEFAX_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTELEFAX_CONT)
            Me.columnEMAIL_CONT = New Global.System.Data.DataColumn("EMAIL_CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMAIL_CONT)
            Me.columnATIVO = New Global.System.Data.DataColumn("ATIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATIVO)
            Me.columnATUALIZADO = New Global.System.Data.DataColumn("ATUALIZADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATUALIZADO)
            Me.columnDATAATUALIZACAO = New Global.System.Data.DataColumn("DATAATUALIZACAO", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAATUALIZACAO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCODIGO_CONT}, true))
            Me.columnNOME_EMP.AllowDBNull = false
            Me.columnNOME_EMP.MaxLength = 255
            Me.columnCODIGO_CONT.AllowDBNull = false
            Me.columnCODIGO_CONT.Unique = true
            Me.columnNOME_CONT.AllowDBNull = false
            Me.columnNOME_CONT.MaxLength = 255
            Me.columnDEPARTAMENTO_CONT.MaxLength = 255
            Me.columnCARGO_CONT.MaxLength = 255
            Me.columnTELEFONE_CONT.MaxLength = 50
            Me.columnCELULAR_CONT.MaxLength = 50
            Me.columnTELEFAX_CONT.MaxLength = 50
            Me.columnEMAIL_CONT.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewView_ContatoByEmpresaRow() As View_ContatoByEmpresaRow
            Return CType(Me.NewRow,View_ContatoByEmpresaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New View_ContatoByEmpresaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(View_ContatoByEmpresaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.View_ContatoByEmpresaRowChangedEvent) Is Nothing) Then
                RaiseEvent View_ContatoByEmpresaRowChanged(Me, New View_ContatoByEmpresaRowChangeEvent(CType(e.Row,View_ContatoByEmpresaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.View_ContatoByEmpresaRowChangingEvent) Is Nothing) Then
                RaiseEvent View_ContatoByEmpresaRowChanging(Me, New View_ContatoByEmpresaRowChangeEvent(CType(e.Row,View_ContatoByEmpresaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.View_ContatoByEmpresaRowDeletedEvent) Is Nothing) Then
                RaiseEvent View_ContatoByEmpresaRowDeleted(Me, New View_ContatoByEmpresaRowChangeEvent(CType(e.Row,View_ContatoByEmpresaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.View_ContatoByEmpresaRowDeletingEvent) Is Nothing) Then
                RaiseEvent View_ContatoByEmpresaRowDeleting(Me, New View_ContatoByEmpresaRowChangeEvent(CType(e.Row,View_ContatoByEmpresaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveView_ContatoByEmpresaRow(ByVal row As View_ContatoByEmpresaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsContatobyEmpresa = New dsContatobyEmpresa()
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
            attribute2.FixedValue = "View_ContatoByEmpresaDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class View_ContatoByEmpresaRow
        Inherits Global.System.Data.DataRow
        
        Private tableView_ContatoByEmpresa As View_ContatoByEmpresaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableView_ContatoByEmpresa = CType(Me.Table,View_ContatoByEmpresaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME_EMP() As String
            Get
                Return CType(Me(Me.tableView_ContatoByEmpresa.NOME_EMPColumn),String)
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.NOME_EMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODIGO_CONT() As Decimal
            Get
                Return CType(Me(Me.tableView_ContatoByEmpresa.CODIGO_CONTColumn),Decimal)
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.CODIGO_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODIGO_EMP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.CODIGO_EMPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODIGO_EMP' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.CODIGO_EMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME_CONT() As String
            Get
                Return CType(Me(Me.tableView_ContatoByEmpresa.NOME_CONTColumn),String)
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.NOME_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DEPARTAMENTO_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.DEPARTAMENTO_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEPARTAMENTO_CONT' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.DEPARTAMENTO_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CARGO_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.CARGO_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CARGO_CONT' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.CARGO_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TELEFONE_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.TELEFONE_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TELEFONE_CONT' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.TELEFONE_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CELULAR_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.CELULAR_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CELULAR_CONT' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.CELULAR_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TELEFAX_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.TELEFAX_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TELEFAX_CONT' in table 'View_ContatoByEmpresa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.TELEFAX_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EMAIL_CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.EMAIL_CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMAIL_CONT' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.EMAIL_CONTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ATIVO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.ATIVOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ATIVO' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.ATIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ATUALIZADO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.ATUALIZADOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ATUALIZADO' in table 'View_ContatoByEmpresa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.ATUALIZADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DATAATUALIZACAO() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_ContatoByEmpresa.DATAATUALIZACAOColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATAATUALIZACAO' in table 'View_ContatoByEmpresa' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_ContatoByEmpresa.DATAATUALIZACAOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODIGO_EMPNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.CODIGO_EMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODIGO_EMPNull()
            Me(Me.tableView_ContatoByEmpresa.CODIGO_EMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDEPARTAMENTO_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.DEPARTAMENTO_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDEPARTAMENTO_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.DEPARTAMENTO_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCARGO_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.CARGO_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCARGO_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.CARGO_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTELEFONE_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.TELEFONE_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTELEFONE_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.TELEFONE_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCELULAR_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.CELULAR_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCELULAR_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.CELULAR_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTELEFAX_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.TELEFAX_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTELEFAX_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.TELEFAX_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEMAIL_CONTNull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.EMAIL_CONTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEMAIL_CONTNull()
            Me(Me.tableView_ContatoByEmpresa.EMAIL_CONTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsATIVONull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.ATIVOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetATIVONull()
            Me(Me.tableView_ContatoByEmpresa.ATIVOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsATUALIZADONull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.ATUALIZADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetATUALIZADONull()
            Me(Me.tableView_ContatoByEmpresa.ATUALIZADOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDATAATUALIZACAONull() As Boolean
            Return Me.IsNull(Me.tableView_ContatoByEmpresa.DATAATUALIZACAOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDATAATUALIZACAONull()
            Me(Me.tableView_ContatoByEmpresa.DATAATUALIZACAOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class View_ContatoByEmpresaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As View_ContatoByEmpresaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As View_ContatoByEmpresaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As View_ContatoByEmpresaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
