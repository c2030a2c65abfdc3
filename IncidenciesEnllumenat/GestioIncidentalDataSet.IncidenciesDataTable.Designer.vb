Option Strict Off
Option Explicit On

Partial Public Class GestioIncidentalDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class IncidenciesDataTable
        Inherits Global.System.Data.TypedTableBase(Of IncidenciesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IncidenciesRowChanged As IncidenciesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IncidenciesRowDeleting As IncidenciesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IncidenciesRowDeleted As IncidenciesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddIncidenciesRow(ByVal row As IncidenciesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddIncidenciesRow(ByVal parentUsuarisRowByFK_Incidencies_Usuaris As UsuarisRow, ByVal parentUsuarisRowByFK_Incidencies_Usuaris1 As UsuarisRow, ByVal parentSistemesEnllumenatRowByFK_Incidencies_SistemesEnllumenat As SistemesEnllumenatRow, ByVal adreça As String, ByVal cp As String, ByVal estat As String, ByVal data_obertura As Date, ByVal data_tancament As Date, ByVal data_cancel As Date, ByVal observacions_cancel As String, ByVal usuari_cancel As String, ByVal usuari_tancament As String) As IncidenciesRow
            Dim rowIncidenciesRow As IncidenciesRow = CType(Me.NewRow,IncidenciesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Nothing, adreça, cp, estat, data_obertura, data_tancament, data_cancel, observacions_cancel, usuari_cancel, usuari_tancament}
            If (Not (parentUsuarisRowByFK_Incidencies_Usuaris) Is Nothing) Then
                columnValuesArray(1) = parentUsuarisRowByFK_Incidencies_Usuaris(0)
            End If
            If (Not (parentUsuarisRowByFK_Incidencies_Usuaris1) Is Nothing) Then
                columnValuesArray(2) = parentUsuarisRowByFK_Incidencies_Usuaris1(0)
            End If
            If (Not (parentSistemesEnllumenatRowByFK_Incidencies_SistemesEnllumenat) Is Nothing) Then
                columnValuesArray(3) = parentSistemesEnllumenatRowByFK_Incidencies_SistemesEnllumenat(0)
            End If
            rowIncidenciesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIncidenciesRow)
            Return rowIncidenciesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodIncidencia(ByVal codIncidencia As Integer) As IncidenciesRow
            Return CType(Me.Rows.Find(New Object() {codIncidencia}),IncidenciesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IncidenciesDataTable = CType(MyBase.Clone,IncidenciesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IncidenciesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodIncidencia = MyBase.Columns("codIncidencia")
            Me.columncodGestor = MyBase.Columns("codGestor")
            Me.columncodTecnic = MyBase.Columns("codTecnic")
            Me.columncodSistema = MyBase.Columns("codSistema")
            Me.columnadreça = MyBase.Columns("adreça")
            Me.columncp = MyBase.Columns("cp")
            Me.columnestat = MyBase.Columns("estat")
            Me.columndata_obertura = MyBase.Columns("data_obertura")
            Me.columndata_tancament = MyBase.Columns("data_tancament")
            Me.columndata_cancel = MyBase.Columns("data_cancel")
            Me.columnobservacions_cancel = MyBase.Columns("observacions_cancel")
            Me.columnusuari_cancel = MyBase.Columns("usuari_cancel")
            Me.columnusuari_tancament = MyBase.Columns("usuari_tancament")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodIncidencia = New Global.System.Data.DataColumn("codIncidencia", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodIncidencia)
            Me.columncodGestor = New Global.System.Data.DataColumn("codGestor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGestor)
            Me.columncodTecnic = New Global.System.Data.DataColumn("codTecnic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodTecnic)
            Me.columncodSistema = New Global.System.Data.DataColumn("codSistema", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodSistema)
            Me.columnadreça = New Global.System.Data.DataColumn("adreça", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadreça)
            Me.columncp = New Global.System.Data.DataColumn("cp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp)
            Me.columnestat = New Global.System.Data.DataColumn("estat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestat)
            Me.columndata_obertura = New Global.System.Data.DataColumn("data_obertura", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_obertura)
            Me.columndata_tancament = New Global.System.Data.DataColumn("data_tancament", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_tancament)
            Me.columndata_cancel = New Global.System.Data.DataColumn("data_cancel", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_cancel)
            Me.columnobservacions_cancel = New Global.System.Data.DataColumn("observacions_cancel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobservacions_cancel)
            Me.columnusuari_cancel = New Global.System.Data.DataColumn("usuari_cancel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuari_cancel)
            Me.columnusuari_tancament = New Global.System.Data.DataColumn("usuari_tancament", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuari_tancament)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodIncidencia}, true))
            Me.columncodIncidencia.AutoIncrement = true
            Me.columncodIncidencia.AutoIncrementSeed = -1
            Me.columncodIncidencia.AutoIncrementStep = -1
            Me.columncodIncidencia.AllowDBNull = false
            Me.columncodIncidencia.ReadOnly = true
            Me.columncodIncidencia.Unique = true
            Me.columncodGestor.AllowDBNull = false
            Me.columncodTecnic.AllowDBNull = false
            Me.columncodSistema.AllowDBNull = false
            Me.columnadreça.AllowDBNull = false
            Me.columnadreça.MaxLength = 100
            Me.columncp.AllowDBNull = false
            Me.columncp.MaxLength = 5
            Me.columnestat.AllowDBNull = false
            Me.columnestat.MaxLength = 20
            Me.columndata_obertura.AllowDBNull = false
            Me.columnobservacions_cancel.MaxLength = 250
            Me.columnusuari_cancel.MaxLength = 20
            Me.columnusuari_tancament.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewIncidenciesRow() As IncidenciesRow
            Return CType(Me.NewRow,IncidenciesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IncidenciesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IncidenciesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IncidenciesRowChangedEvent) Is Nothing) Then
                RaiseEvent IncidenciesRowChanged(Me, New IncidenciesRowChangeEvent(CType(e.Row,IncidenciesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IncidenciesRowChangingEvent) Is Nothing) Then
                RaiseEvent IncidenciesRowChanging(Me, New IncidenciesRowChangeEvent(CType(e.Row,IncidenciesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IncidenciesRowDeletedEvent) Is Nothing) Then
                RaiseEvent IncidenciesRowDeleted(Me, New IncidenciesRowChangeEvent(CType(e.Row,IncidenciesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IncidenciesRowDeletingEvent) Is Nothing) Then
                RaiseEvent IncidenciesRowDeleting(Me, New IncidenciesRowChangeEvent(CType(e.Row,IncidenciesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveIncidenciesRow(ByVal row As IncidenciesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As GestioIncidentalDataSet = New GestioIncidentalDataSet()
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
            attribute2.FixedValue = "IncidenciesDataTable"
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
    Partial Public Class SistemesEnllumenatDataTable
        Inherits Global.System.Data.TypedTableBase(Of SistemesEnllumenatRow)
        
        Private columncodSistema As Global.System.Data.DataColumn
        
        Private columnsistema As Global.System.Data.DataColumn
        
        Private columncodTipus As Global.System.Data.DataColumn
        
        Private columnusuari_alta As Global.System.Data.DataColumn
        
        Private columnusuari_baixa As Global.System.Data.DataColumn
        
        Private columndata_alta As Global.System.Data.DataColumn
        
        Private columndata_baixa As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SistemesEnllumenat"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codSistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodSistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codTipusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodTipus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property usuari_altaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuari_alta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property usuari_baixaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuari_baixa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_altaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_alta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_baixaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_baixa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SistemesEnllumenatRow
            Get
                Return CType(Me.Rows(index),SistemesEnllumenatRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SistemesEnllumenatRowChanging As SistemesEnllumenatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SistemesEnllumenatRowChanged As SistemesEnllumenatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SistemesEnllumenatRowDeleting As SistemesEnllumenatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SistemesEnllumenatRowDeleted As SistemesEnllumenatRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSistemesEnllumenatRow(ByVal row As SistemesEnllumenatRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSistemesEnllumenatRow(ByVal sistema As String, ByVal parentTipusSistemaRowByFK_SistemesEnllumenat_TipusSistema As TipusSistemaRow, ByVal usuari_alta As Integer, ByVal usuari_baixa As String, ByVal data_alta As Date, ByVal data_baixa As Date) As SistemesEnllumenatRow
            Dim rowSistemesEnllumenatRow As SistemesEnllumenatRow = CType(Me.NewRow,SistemesEnllumenatRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, sistema, Nothing, usuari_alta, usuari_baixa, data_alta, data_baixa}
            If (Not (parentTipusSistemaRowByFK_SistemesEnllumenat_TipusSistema) Is Nothing) Then
                columnValuesArray(2) = parentTipusSistemaRowByFK_SistemesEnllumenat_TipusSistema(0)
            End If
            rowSistemesEnllumenatRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSistemesEnllumenatRow)
            Return rowSistemesEnllumenatRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodSistema(ByVal codSistema As Integer) As SistemesEnllumenatRow
            Return CType(Me.Rows.Find(New Object() {codSistema}),SistemesEnllumenatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SistemesEnllumenatDataTable = CType(MyBase.Clone,SistemesEnllumenatDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SistemesEnllumenatDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodSistema = MyBase.Columns("codSistema")
            Me.columnsistema = MyBase.Columns("sistema")
            Me.columncodTipus = MyBase.Columns("codTipus")
            Me.columnusuari_alta = MyBase.Columns("usuari_alta")
            Me.columnusuari_baixa = MyBase.Columns("usuari_baixa")
            Me.columndata_alta = MyBase.Columns("data_alta")
            Me.columndata_baixa = MyBase.Columns("data_baixa")
        End Sub
        
    End Class
    
End Class
