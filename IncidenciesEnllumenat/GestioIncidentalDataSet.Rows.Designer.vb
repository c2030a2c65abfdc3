Partial Public Class GestioIncidentalDataSet
    
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IncidenciesRow
        Inherits Global.System.Data.DataRow
        
        Private tableIncidencies As IncidenciesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property estat() As String
            Get
                Return CType(Me(Me.tableIncidencies.estatColumn),String)
            End Get
            Set
                Me(Me.tableIncidencies.estatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_obertura() As Date
            Get
                Return CType(Me(Me.tableIncidencies.data_oberturaColumn),Date)
            End Get
            Set
                Me(Me.tableIncidencies.data_oberturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_tancament() As Date
            Get
                Try 
                    Return CType(Me(Me.tableIncidencies.data_tancamentColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'data_tancament' de la tabla 'Incidencies' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncidencies.data_tancamentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_cancel() As Date
            Get
                Try 
                    Return CType(Me(Me.tableIncidencies.data_cancelColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'data_cancel' de la tabla 'Incidencies' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncidencies.data_cancelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property observacions_cancel() As String
            Get
                Try 
                    Return CType(Me(Me.tableIncidencies.observacions_cancelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'observacions_cancel' de la tabla 'Incidencies' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncidencies.observacions_cancelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_cancel() As String
            Get
                Try 
                    Return CType(Me(Me.tableIncidencies.usuari_cancelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'usuari_cancel' de la tabla 'Incidencies' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncidencies.usuari_cancelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_tancament() As String
            Get
                Try 
                    Return CType(Me(Me.tableIncidencies.usuari_tancamentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'usuari_tancament' de la tabla 'Incidencies' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncidencies.usuari_tancamentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SistemesEnllumenatRow() As SistemesEnllumenatRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Incidencies_SistemesEnllumenat")),SistemesEnllumenatRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Incidencies_SistemesEnllumenat"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UsuarisRowByFK_Incidencies_Usuaris() As UsuarisRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Incidencies_Usuaris")),UsuarisRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Incidencies_Usuaris"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UsuarisRowByFK_Incidencies_Usuaris1() As UsuarisRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Incidencies_Usuaris1")),UsuarisRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Incidencies_Usuaris1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdata_tancamentNull() As Boolean
            Return Me.IsNull(Me.tableIncidencies.data_tancamentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdata_tancamentNull()
            Me(Me.tableIncidencies.data_tancamentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdata_cancelNull() As Boolean
            Return Me.IsNull(Me.tableIncidencies.data_cancelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdata_cancelNull()
            Me(Me.tableIncidencies.data_cancelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isobservacions_cancelNull() As Boolean
            Return Me.IsNull(Me.tableIncidencies.observacions_cancelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setobservacions_cancelNull()
            Me(Me.tableIncidencies.observacions_cancelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isusuari_cancelNull() As Boolean
            Return Me.IsNull(Me.tableIncidencies.usuari_cancelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setusuari_cancelNull()
            Me(Me.tableIncidencies.usuari_cancelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isusuari_tancamentNull() As Boolean
            Return Me.IsNull(Me.tableIncidencies.usuari_tancamentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setusuari_tancamentNull()
            Me(Me.tableIncidencies.usuari_tancamentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SistemesEnllumenatRow
        Inherits Global.System.Data.DataRow
        
        Private tableSistemesEnllumenat As SistemesEnllumenatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSistemesEnllumenat = CType(Me.Table,SistemesEnllumenatDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codSistema() As Integer
            Get
                Return CType(Me(Me.tableSistemesEnllumenat.codSistemaColumn),Integer)
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.codSistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sistema() As String
            Get
                Return CType(Me(Me.tableSistemesEnllumenat.sistemaColumn),String)
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.sistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codTipus() As Integer
            Get
                Return CType(Me(Me.tableSistemesEnllumenat.codTipusColumn),Integer)
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.codTipusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_alta() As Integer
            Get
                Return CType(Me(Me.tableSistemesEnllumenat.usuari_altaColumn),Integer)
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.usuari_altaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_baixa() As String
            Get
                Try 
                    Return CType(Me(Me.tableSistemesEnllumenat.usuari_baixaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'usuari_baixa' de la tabla 'SistemesEnllumenat' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.usuari_baixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_alta() As Date
            Get
                Return CType(Me(Me.tableSistemesEnllumenat.data_altaColumn),Date)
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.data_altaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_baixa() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSistemesEnllumenat.data_baixaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'data_baixa' de la tabla 'SistemesEnllumenat' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSistemesEnllumenat.data_baixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipusSistemaRow() As TipusSistemaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_SistemesEnllumenat_TipusSistema")),TipusSistemaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_SistemesEnllumenat_TipusSistema"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isusuari_baixaNull() As Boolean
            Return Me.IsNull(Me.tableSistemesEnllumenat.usuari_baixaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setusuari_baixaNull()
            Me(Me.tableSistemesEnllumenat.usuari_baixaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdata_baixaNull() As Boolean
            Return Me.IsNull(Me.tableSistemesEnllumenat.data_baixaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdata_baixaNull()
            Me(Me.tableSistemesEnllumenat.data_baixaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetIncidenciesRows() As IncidenciesRow()
            If (Me.Table.ChildRelations("FK_Incidencies_SistemesEnllumenat") Is Nothing) Then
                Return New IncidenciesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Incidencies_SistemesEnllumenat")),IncidenciesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TipusSistemaRow
        Inherits Global.System.Data.DataRow
        
        Private tableTipusSistema As TipusSistemaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTipusSistema = CType(Me.Table,TipusSistemaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codTipus() As Integer
            Get
                Return CType(Me(Me.tableTipusSistema.codTipusColumn),Integer)
            End Get
            Set
                Me(Me.tableTipusSistema.codTipusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipus() As String
            Get
                Return CType(Me(Me.tableTipusSistema.tipusColumn),String)
            End Get
            Set
                Me(Me.tableTipusSistema.tipusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property detall() As String
            Get
                Return CType(Me(Me.tableTipusSistema.detallColumn),String)
            End Get
            Set
                Me(Me.tableTipusSistema.detallColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_alta() As String
            Get
                Return CType(Me(Me.tableTipusSistema.usuari_altaColumn),String)
            End Get
            Set
                Me(Me.tableTipusSistema.usuari_altaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usuari_baixa() As String
            Get
                Try 
                    Return CType(Me(Me.tableTipusSistema.usuari_baixaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'usuari_baixa' de la tabla 'TipusSistema' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTipusSistema.usuari_baixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_alta() As Date
            Get
                Return CType(Me(Me.tableTipusSistema.data_altaColumn),Date)
            End Get
            Set
                Me(Me.tableTipusSistema.data_altaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_baixa() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTipusSistema.data_baixaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'data_baixa' de la tabla 'TipusSistema' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTipusSistema.data_baixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isusuari_baixaNull() As Boolean
            Return Me.IsNull(Me.tableTipusSistema.usuari_baixaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setusuari_baixaNull()
            Me(Me.tableTipusSistema.usuari_baixaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdata_baixaNull() As Boolean
            Return Me.IsNull(Me.tableTipusSistema.data_baixaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdata_baixaNull()
            Me(Me.tableTipusSistema.data_baixaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetSistemesEnllumenatRows() As SistemesEnllumenatRow()
            If (Me.Table.ChildRelations("FK_SistemesEnllumenat_TipusSistema") Is Nothing) Then
                Return New SistemesEnllumenatRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SistemesEnllumenat_TipusSistema")),SistemesEnllumenatRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class UsuarisRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuaris As UsuarisDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuaris = CType(Me.Table,UsuarisDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codUsuari() As Integer
            Get
                Return CType(Me(Me.tableUsuaris.codUsuariColumn),Integer)
            End Get
            Set
                Me(Me.tableUsuaris.codUsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nom() As String
            Get
                Return CType(Me(Me.tableUsuaris.nomColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.nomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cognoms() As String
            Get
                Return CType(Me(Me.tableUsuaris.cognomsColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.cognomsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dni() As String
            Get
                Return CType(Me(Me.tableUsuaris.dniColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.dniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_alta() As Date
            Get
                Return CType(Me(Me.tableUsuaris.data_altaColumn),Date)
            End Get
            Set
                Me(Me.tableUsuaris.data_altaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property adreça() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.adreçaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'adreça' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.adreçaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cp() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.cpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cp' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.cpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mobil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.mobilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'mobil' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.mobilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlf() As Integer
            Get
                Return CType(Me(Me.tableUsuaris.tlfColumn),Integer)
            End Get
            Set
                Me(Me.tableUsuaris.tlfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'email' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property login() As String
            Get
                Return CType(Me(Me.tableUsuaris.loginColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.loginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property password() As String
            Get
                Return CType(Me(Me.tableUsuaris.passwordColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.passwordColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
