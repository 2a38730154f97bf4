Option Strict On
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.DQE.SqlServer
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DatabaseSpecific
	''' <summary>
	''' Concrete implementation of the DataAccessAdapterBase class. This class adds the generated stored procedure calls.
	''' </summary>
	''' <remarks>When an instance of this class is created with the parameterless constructor, the config file is read for connection string info. Make sure
	''' this config file has a valid connection string to the target database.</remarks>
	Public Class DataAccessAdapter
		Inherits DataAccessAdapterBase

#Region "Class Member Declarations"
		''' <summary>
		''' Holds this adapter's catalog overwrites, including the "*" entry that CatalogNameToUse
		''' reads and writes. Each new query engine receives it, so changes apply to later queries.
		''' </summary>
		Private _catalogNameOverwrites As CatalogNameOverwriteHashtable
		Private _schemaNameOverwrites As SchemaNameOverwriteHashtable
		''' <summary>
		''' Shared across all instances. The constructors that read the config file look up this key
		''' when they run, so changing it only affects adapters created afterwards.
		''' </summary>
		Public Shared ConnectionStringKeyName As String = "Main.ConnectionString"
#End Region

#Region "Class Constructor(s)"
		''' <summary> CTor. When called, the connectionstring key is assumed to be Main.ConnectionString. The parameterless ctor reads the
		''' configuration file for a connection string with key 'Main.Connectionstring', When the key is not found, an exception is thrown.</summary>
		public Sub New()
			' Every adapter gets the one shared persistence info provider, so the mappings are
			' built once and not per instance.
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			' NoChange with an empty catalog name makes InitClass take the catalog handling from
			' the config file.
			InitClass(ReadConnectionStringFromConfig(), false, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>ctor with specified Com+ Context host. Enrolls this instance of the DataAccessAdapter to the Com+ service where it's invoked upon, for
		''' transactioning purposes. Also tries to read connection string from the configuration file.</summary>
		''' <param name="comPlusContextHost">The Com+ Context Host.</param>
		Public Sub New(comPlusContextHost As IComPlusAdapterContext)
			' ComPlusAdapterContext passes itself in here, which ties this adapter to that
			' context's transaction.
			MyBase.New(comPlusContextHost, PersistenceInfoProviderSingleton.GetInstance)

			InitClass(ReadConnectionStringFromConfig(), false, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>ctor with specified Com+ Context host. Enrolls this instance of the DataAccessAdapter to the Com+ service where it's invoked upon, for
		''' transactioning purposes. Uses no connection string in the ctor, but will use the specified connection string.</summary>
		''' <param name="comPlusContextHost">The Com+ Context Host.</param>
		''' <param name="connectionString">The connection string to use for connecting to the physical datasource</param>
		Public Sub New(comPlusContextHost As IComPlusAdapterContext, connectionString As String)
			MyBase.New(comPlusContextHost, PersistenceInfoProviderSingleton.GetInstance)

			InitClass(connectionString, false, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>ctor with optional parameter to keep the connection open</summary>
		''' <param name="keepConnectionOpen">if true, adapter will not close the connection.</param>
		''' <remarks>Reads connection string from configfile.</remarks>
		Public Sub New(keepConnectionOpen As Boolean)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			InitClass(ReadConnectionStringFromConfig(), keepConnectionOpen, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>CTor. When called, the connectionstring will be set to the value specified. </summary>
		''' <remarks>There is no config file needed</remarks>
		''' <param name="connectionString">The connection string to use for connecting to the physical datasource</param>
		Public Sub New(connectionString As String)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			InitClass(connectionString, false, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>CTor. When called, the connectionstring will be set to the value specified. Works completely without config file</summary>
		''' <param name="connectionString">The connection string to use for connecting to the physical datasource</param>
		''' <param name="keepConnectionOpen">if true, adapter will not close the connection.</param>
		Public Sub New(connectionString As String, keepConnectionOpen As Boolean)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			InitClass(connectionString, keepConnectionOpen, CatalogNameUsage.NoChange, String.Empty, Nothing, Nothing)
		End Sub


		''' <summary>Initializes a new instance of the <see cref="DataAccessAdapter"/> class.</summary>
		''' <param name="connectionString">The connection string.</param>
		''' <param name="keepConnectionOpen">if set to <c>true</c> [keep connection open].</param>
		''' <param name="catalogNameUsageSetting">The catalog name usage setting to use.</param>
		''' <param name="catalogNameToUse">The catalog name to use.</param>
		Public Sub New(connectionString As String, keepConnectionOpen As Boolean, catalogNameUsageSetting As CatalogNameUsage, catalogNameToUse As String)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			InitClass(connectionString, keepConnectionOpen, catalogNameUsageSetting, catalogNameToUse, Nothing, Nothing)
		End Sub


		''' <summary>Initializes a new instance of the <see cref="DataAccessAdapter"/> class.</summary>
		''' <param name="connectionString">The connection string.</param>
		''' <param name="keepConnectionOpen">if set to <c>true</c> [keep connection open].</param>
		''' <param name="catalogNameOverwrites">The catalog name overwrites.</param>
		''' <param name="schemaNameOverwrites">The schema name overwrites.</param>
		Public Sub New(connectionString As String, keepConnectionOpen As Boolean, catalogNameOverwrites As CatalogNameOverwriteHashtable, schemaNameOverwrites As SchemaNameOverwriteHashtable)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance)

			' Supplying the overwrite tables directly skips both the catalog usage setting and the
			' config file. The schema table may be Nothing.
			InitClass(connectionString, keepConnectionOpen, CatalogNameUsage.NoChange, String.Empty, catalogNameOverwrites, schemaNameOverwrites)
		End Sub

#End Region

#Region "Custom DataAccessAdapter code"


		''' <summary>Function which calls the specified action stored procedure.</summary>
		''' <param name="storedProcedureToCall">The stored procedure to call.</param>
		''' <param name="parameters">The parameters to pass to the stored procedure.</param>
		''' <returns>The number of rows affected</returns>
		Public Overridable Function CallActionStoredProcedure(storedProcedureToCall As String, parameters() As SqlParameter) As Integer
	
			' First create a SqlCommand object which can call the stored procedure
			Dim storedProcedureCommand As New SqlCommand(CreateCorrectStoredProcedureName(storedProcedureToCall))
			' The command uses the adapter's active connection, which is the connection any
			' running physical transaction was started on.
			storedProcedureCommand.Connection = DirectCast(GetActiveConnection(), SqlConnection)
			' SqlClient refuses to run a command on a connection with a pending local transaction
			' unless the command's Transaction is set to that transaction.
			If IsTransactionInProgress Then
				storedProcedureCommand.Transaction = DirectCast(PhysicalTransaction, SqlTransaction)
			End If
			storedProcedureCommand.CommandType = CommandType.StoredProcedure
			' Stored procedure calls use the same timeout as the generated queries.
			storedProcedureCommand.CommandTimeout = Me.CommandTimeOut

			' ExecuteNonQuery can itself return -1, for example when the procedure sets NOCOUNT
			' ON, so -1 does not mean the call failed.
			Dim rowsAffected As Integer = - 1
			Try
				' add parameters passed to command object
				For i As Integer = 0 To parameters.Length - 1
					' The caller's SqlParameter objects are added as they are. Output and return
					' values are written back into them, so the caller reads them after the call.
					' A SqlParameter can belong to only one collection at a time.
					storedProcedureCommand.Parameters.Add(parameters(i))
				Next

				' open the connection if it's not open already.
				OpenConnection()

				rowsAffected = storedProcedureCommand.ExecuteNonQuery()
			Finally
				' Clean Up
				storedProcedureCommand.Dispose()

				' Inside a transaction the connection has to stay open until commit or rollback.
				' Otherwise it stays open only when the adapter was told to keep it open.
				If (Not KeepConnectionOpen) And (Not IsTransactionInProgress) Then
					CloseConnection()
				End If
			End Try

			Return rowsAffected
		End Function


		''' <summary>Function which actually fills the passed in datatable with the resultset generated by the stored procedure called.</summary>
		''' <param name="storedProcedureToCall">The stored procedure to call.</param>
		''' <param name="parameters">The parameters to pass to the stored procedure.</param>
		''' <param name="tableToFill">The table to fill.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function CallRetrievalStoredProcedure(storedProcedureToCall As String, parameters() As SqlParameter, tableToFill As DataTable) As Boolean
	
			' First create a SqlCommand object which can call the stored procedure
			Dim storedProcedureCommand As New SqlCommand(CreateCorrectStoredProcedureName(storedProcedureToCall))
			' Same command setup as CallActionStoredProcedure: the active connection, plus the
			' running transaction if there is one.
			storedProcedureCommand.Connection = DirectCast(GetActiveConnection(), SqlConnection)
			If IsTransactionInProgress Then
				storedProcedureCommand.Transaction = DirectCast(PhysicalTransaction, SqlTransaction)
			End If
			storedProcedureCommand.CommandType = CommandType.StoredProcedure
			storedProcedureCommand.CommandTimeout = Me.CommandTimeOut

			Try
				' A SqlAdapter to run over us and extract the data.
				Dim retrievalAdapter As SqlDataAdapter = DirectCast(CreateNewPhysicalDataAdapter(), SqlDataAdapter)
				' The data adapter runs on this command and its connection. Fill opens that
				' connection only if it is closed, and closes it again only in that case.
				retrievalAdapter.SelectCommand = storedProcedureCommand
				' add parameters passed to command object
				For i As Integer = 0 To parameters.Length - 1
					storedProcedureCommand.Parameters.Add(parameters(i))
				Next

				' An adapter will open & close the connection itself if it is closed. If it's open, it will leave
				' it open.
				retrievalAdapter.Fill(tableToFill)
				retrievalAdapter.Dispose()
			Finally
				' Clean Up
				storedProcedureCommand.Dispose()
			End Try

			Return (True)
		End Function


		''' <summary>Function which actually fills the passed in DataSet with the resultset generated by the stored procedure called.</summary>
		''' <param name="storedProcedureToCall">The stored procedure to call.</param>
		''' <param name="parameters">The parameters to pass to the stored procedure.</param>
		''' <param name="dataSetToFill">The DataSet to fill.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function CallRetrievalStoredProcedure(storedProcedureToCall As String, parameters() As SqlParameter, dataSetToFill As DataSet) As Boolean
	
			' First create a SqlCommand object which can call the stored procedure
			Dim storedProcedureCommand As New SqlCommand(CreateCorrectStoredProcedureName(storedProcedureToCall))
			' Same command setup as the DataTable overload.
			storedProcedureCommand.Connection = DirectCast(GetActiveConnection(), SqlConnection)
			If IsTransactionInProgress Then
				storedProcedureCommand.Transaction = DirectCast(PhysicalTransaction, SqlTransaction)
			End If
			storedProcedureCommand.CommandType = CommandType.StoredProcedure
			storedProcedureCommand.CommandTimeout = Me.CommandTimeOut

			Try
				' A SqlAdapter to run over us and extract the data.
				Dim retrievalAdapter As SqlDataAdapter = DirectCast(CreateNewPhysicalDataAdapter(), SqlDataAdapter)
				' Filling a DataSet loads each result set of the procedure into its own table,
				' named Table, Table1 and so on unless table mappings say otherwise.
				retrievalAdapter.SelectCommand = storedProcedureCommand
				' add parameters passed to command object
				For i As Integer = 0 To parameters.Length - 1
					storedProcedureCommand.Parameters.Add(parameters(i))
				Next

				' An adapter will open & close the connection itself if it is closed. If it's open, it will leave
				' it open.
				retrievalAdapter.Fill(dataSetToFill)
				retrievalAdapter.Dispose()
			Finally
				' Clean Up
				storedProcedureCommand.Dispose()
			End Try

			Return (True)
		End Function


		''' <summary>Sets the arith abort flag for DynamicQueryEngine custom statement generation. When set to true, 
		''' generated queries will contain a SetArithAbort (ON) prefix for Sql Server databases. When false, 
		''' the Arith abort flag isn't set. Only valid for the Dynamic Query Engine.</summary>
		''' <param name="value">if set to <c>true</c> [value].</param>
		Public Shared Sub SetArithAbortFlag(value As Boolean)
			' Shared setting on the query engine type. It changes generated SQL for every adapter
			' in the application domain, not only this one.
			DynamicQueryEngine.ArithAbortOn = value
		End Sub


		''' <summary>Sets the type of compatibility level required for Sql Server. Only valid for the Dynamic Query Engine.</summary>
		Public Shared Sub SetSqlServerCompatibilityLevel(compatibilityLevel As SqlServerCompatibilityLevel)
			' Shared as well: it applies to every adapter created in the application domain.
			DynamicQueryEngine.CompatibilityLevel = compatibilityLevel
		End Sub


#End Region

#Region "Overrides"
		''' <summary>Fetches a data reader with the results of the query specified using the command specified which will read the result in the reader behavior specified. 
		''' DO NOT USE THIS ROUTINE TO PERFORM PAGED OR SORTED FETCHES. Use FetchQuery for that.</summary>
		''' <param name="queryToExecute">the IRetrievalQuery instance containing the query to execute</param>
		''' <param name="readerBehavior">CommandBehavior specifying the reader behavior to use.</param>
		''' <returns>Data reader containing the results</returns>
		''' <remarks>Connection has to be in scope of created datareader, so control over this connection lies at the caller. When control is passed back, the connection
		''' used by the command is out of scope / no longer used by the adapter and will be closed.</remarks>
		Public Overrides Function FetchDataReader(queryToExecute As IRetrievalQuery, readerBehavior As CommandBehavior) As IDataReader
			' Stored procedure commands get the same catalog and schema name rewriting as the
			' CallXStoredProcedure methods. Other command types run as generated.
			If queryToExecute.Command.CommandType = CommandType.StoredProcedure Then
				queryToExecute.Command.CommandText = CreateCorrectStoredProcedureName(queryToExecute.Command.CommandText)
			End If

			Return MyBase.FetchDataReader(queryToExecute, readerBehavior)
		End Function


		''' <summary> Inserts all found persistence info objects from the expression specified, into the internal persistence objects list. </summary>
		''' <param name="expression">The expression.</param>
		Protected Overrides Sub InsertPersistenceInfoObjects(expression As IPredicateExpression)
			' Nothing is accepted because nested parts, such as the filter of a set predicate, may
			' be absent.
			If expression Is Nothing Then
				Return
			End If

			' Only predicate elements carry fields. Operator elements between them are skipped.
			For i As Integer = 0 To expression.Count - 1
				' If FieldCompareRangePredicate: the range can consist of fields, therefore we have to test it. 
				' Test for all (not supported) predicates which contain fields which need persistence infos
				' If FieldBetweenPredicate: the between can consist of fields (begin and end of range), therefore we have to test it
				If expression(i).Type = PredicateExpressionElementType.Predicate Then
					Dim toProcess As IPredicate = DirectCast(expression(i).Contents, IPredicate)

					' walk through it, it's a predicate
					Select Case toProcess.InstanceType 
					Case PredicateType.PredicateExpression
						' Nested expressions are handled recursively, so fields at any depth get
						' their persistence info.
						InsertPersistenceInfoObjects(DirectCast(expression(i).Contents, IPredicateExpression))
					Case PredicateType.FieldBetweenPredicate
						Dim betP As FieldBetweenPredicate = DirectCast(toProcess, FieldBetweenPredicate)
						' Each persistence info is looked up only while it is still Nothing, so
						' infos that are already set are kept.
						If betP.PersistenceInfo Is Nothing Then
							betP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(betP.FieldCore, IEntityField2))
						End If
						' A begin or end bound that is a value rather than a field has no
						' persistence info to resolve.
						If betP.BeginIsField AndAlso betP.PersistenceInfoBegin Is Nothing Then
							betP.PersistenceInfoBegin = GetFieldPersistenceInfo(DirectCast(betP.FieldBeginCore, IEntityField2))
						End If
						If betP.EndIsField AndAlso betP.PersistenceInfoEnd Is Nothing Then
							betP.PersistenceInfoEnd = GetFieldPersistenceInfo(DirectCast(betP.FieldEndCore, IEntityField2))
						End If
					Case PredicateType.FieldCompareNullPredicate
						Dim fcnullP As FieldCompareNullPredicate = DirectCast(toProcess, FieldCompareNullPredicate)
						If fcnullP.PersistenceInfo Is Nothing Then
							fcnullP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fcnullP.FieldCore, IEntityField2))
						End If
					Case PredicateType.FieldCompareValuePredicate
						Dim fcvalP As FieldCompareValuePredicate = DirectCast(toProcess, FieldCompareValuePredicate)
						If fcvalP.PersistenceInfo Is Nothing Then
							fcvalP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fcvalP.FieldCore, IEntityField2))
						End If
					Case PredicateType.FieldLikePredicate
						Dim fliP As FieldLikePredicate = DirectCast(toProcess, FieldLikePredicate)
						If fliP.PersistenceInfo Is Nothing Then
							fliP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fliP.FieldCore, IEntityField2))
						End If
					Case PredicateType.FieldCompareRangePredicate
						Dim fcrP As FieldCompareRangePredicate = DirectCast(toProcess, FieldCompareRangePredicate)
						If fcrP.PersistenceInfo Is Nothing Then
							fcrP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fcrP.FieldCore, IEntityField2))
						End If
					Case PredicateType.FieldCompareExpressionPredicate
						Dim fceP As FieldCompareExpressionPredicate = DirectCast(toProcess, FieldCompareExpressionPredicate)
						If fceP.PersistenceInfo Is Nothing Then
							fceP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fceP.FieldCore, IEntityField2))
						End If
					
						' If the IPredicateExpression is set, insert the PI objects from that expression into the list as well
						If fceP.ExpressionToCompareWith IsNot Nothing Then
							' A compare expression can hold its own predicate expression, whose
							' fields need resolving as well.
							InsertPersistenceInfoObjects(fceP.ExpressionToCompareWith)
						End If
					Case PredicateType.FieldFullTextSearchPredicate
						Dim fcsP As FieldFullTextSearchPredicate = DirectCast(toProcess, FieldFullTextSearchPredicate)
						' The predicate targets either a field list or a single field, and only
						' that side is resolved.
						If fcsP.TargetIsFieldList Then
							' process the fields list
							If fcsP.PersistenceInfosFieldsList Is Nothing Then
								' One persistence info per field, in the same order as FieldsList.
								Dim persistenceInfos As New ArrayList()
								For Each entityField As IEntityField2 In fcsP.FieldsList
									persistenceInfos.Add(GetFieldPersistenceInfo(entityField))
								Next
								fcsP.PersistenceInfosFieldsList = persistenceInfos
							End If
						Else
							If fcsP.PersistenceInfo Is Nothing Then
								fcsP.PersistenceInfo = GetFieldPersistenceInfo(DirectCast(fcsP.FieldCore, IEntityField2))
							End If
						End If
					Case PredicateType.FieldCompareSetPredicate
						Dim fcsP As FieldCompareSetPredicate = DirectCast(toProcess, FieldCompareSetPredicate)
						' FieldCore may be Nothing for a set predicate. The set field is always
						' resolved.
						If fcsP.PersistenceInfoField Is Nothing AndAlso fcsP.FieldCore IsNot Nothing Then
							fcsP.PersistenceInfoField = GetFieldPersistenceInfo(DirectCast(fcsP.FieldCore, IEntityField2))
						End If
						If fcsP.PersistenceInfoSetField Is Nothing Then
							fcsP.PersistenceInfoSetField = GetFieldPersistenceInfo(DirectCast(fcsP.SetFieldCore, IEntityField2))
						End If
						' process filter, sorter etc.
						InsertPersistenceInfoObjects(fcsP.SetFilterAsPredicateExpression)
						' These calls go to other overloads chosen by argument type. The
						' subquery's relations, sorter and group-by clause need persistence infos
						' as well.
						InsertPersistenceInfoObjects(fcsP.SetRelations)
						InsertPersistenceInfoObjects(fcsP.SetSorter)
						InsertPersistenceInfoObjects(fcsP.GroupByClause)
					Case Else
						' Any other predicate type is passed to this overridable hook.
						OnInsertPersistenceObjects(toProcess)
					End Select
				End If
			Next
		End Sub


		''' <summary> Creates the new DQE which will create the database store specific query for us.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDynamicQueryEngine() As DynamicQueryEngineBase
			' A new engine is built for each query. It takes the overwrite tables held at that
			' moment, so replacing CatalogNameOverwrites or SchemaNameOverwrites affects later
			' queries.
			Dim toReturn As New DynamicQueryEngine()
			toReturn.PerCallCatalogNameOverwrites = Me._catalogNameOverwrites
			toReturn.PerCallSchemaNameOverwrites = Me._schemaNameOverwrites
			Return toReturn 
		End Function


		''' <summary> Creates a new physical connection based on the connection string specified.</summary>
		''' <param name="connectionString">The connection string.</param>
		''' <returns>A new Connection object.</returns>
		Protected Overrides Function CreateNewPhysicalConnection(connectionString As String) As IDbConnection
			Return New SqlConnection(connectionString)
		End Function


		''' <summary>Creates a new physical transaction object.</summary>
		''' <returns>A new transaction object.</returns>
		Protected Overrides Function CreateNewPhysicalTransaction() As IDbTransaction
			' The transaction is started on the active connection, using this adapter's isolation
			' level and transaction name.
			Return DirectCast(GetActiveConnection(), SqlConnection).BeginTransaction(Me.TransactionIsolationLevel, Me.TransactionName)
		End Function


		''' <summary> Creates a new physical data adapter object</summary>
		''' <returns>A new dataadapter object.</returns>
		Protected Overrides Function CreateNewPhysicalDataAdapter() As DbDataAdapter
			Return New SqlDataAdapter()
		End Function
#End Region

#Region "Helper Methods"
		''' <summary>
		''' Shared by all constructors. A supplied catalog overwrite table takes precedence. Without
		''' one, the usage setting and catalog name decide, and the config file is used when the
		''' setting is NoChange.
		''' </summary>
		Private Sub InitClass(connectionStringToUse As String, keepOpen As Boolean, usageSetting As CatalogNameUsage, catalogName As String, catalogOverwrites As CatalogNameOverwriteHashtable, schemaOverwrites As SchemaNameOverwriteHashtable)
			ConnectionString = connectionStringToUse
			KeepConnectionOpen = keepOpen

			If catalogOverwrites Is Nothing Then
				Me._catalogNameOverwrites = New CatalogNameOverwriteHashtable(usageSetting)
				If usageSetting <> CatalogNameUsage.NoChange Then
					' The "*" key applies the given catalog name to every catalog, and
					' CatalogNameToUse reads it back from this key.
					Me._catalogNameOverwrites.Add("*", catalogName)
				Else
					' With NoChange, the config file decides how catalog names are handled.
					ReadHandleCatalogNameSettingFromConfig(Me._catalogNameOverwrites)
				End If
			Else
				Me._catalogNameOverwrites = catalogOverwrites
			End If

			' There is no config fallback for schema names, so this stays Nothing unless a table
			' is supplied.
			Me._schemaNameOverwrites = schemaOverwrites
		End Sub


		''' <summary> Reads the connectionstring from the config file, based on the ConnectionStringKeyName property.
		''' result</summary>
		Private Function ReadConnectionStringFromConfig() As String
			Return ConfigFileHelper.ReadConnectionStringFromConfig(ConnectionStringKeyName)
		End Function


		''' <summary> Creates the correct stored procedure name, using the routine on the DQE.</summary>
		''' <param name="storedProcedureName">Name of the stored procedure.</param>
		''' <returns>the correct sp name</returns>
		Private Function CreateCorrectStoredProcedureName(storedProcedureName As String) As String
			' A fresh engine is used so this adapter's current overwrite tables are applied to the
			' name.
			Dim dqe As DynamicQueryEngine = DirectCast(CreateDynamicQueryEngine(), DynamicQueryEngine)
			Dim perCallSpName As String = dqe.GetNewPerCallStoredProcedureName(storedProcedureName)
			' The per-call overwrites are applied first, then the engine's shared rename is
			' applied to that result.
			Return DynamicQueryEngine.GetNewStoredProcedureName(perCallSpName)
		End Function
#End Region

#Region "Properties"

		''' <summary>Gets or sets the catalognameusagesetting</summary>
		Public Property CatalogNameUsageSetting() As CatalogNameUsage
			Get
				' The table is Nothing only after CatalogNameOverwrites is set to Nothing. The
				' getter then reports NoChange.
				If Me._catalogNameOverwrites IsNot Nothing Then
					Return Me._catalogNameOverwrites.CatalogNameUsageSetting
				Else
					Return CatalogNameUsage.NoChange
				End If
			End Get
			Set
				' When the table is Nothing, the new value is dropped.
				If Me._catalogNameOverwrites IsNot Nothing Then
					Me._catalogNameOverwrites.CatalogNameUsageSetting = value
				End If
			End Set
		End Property

		''' <summary>Gets or sets the catalog to use, read with GetCatalogToUse</summary>
		Public Property CatalogNameToUse() As String
			Get
				' The catalog name lives in the "*" entry of the overwrite table.
				If Me._catalogNameOverwrites IsNot Nothing AndAlso Me._catalogNameOverwrites.ContainsKey("*") Then
					Return Me._catalogNameOverwrites("*")
				Else
					Return String.Empty
				End If
			End Get
			Set
				' The value is dropped when the table is Nothing. Otherwise the "*" entry is
				' updated or added.
				If Me._catalogNameOverwrites IsNot Nothing Then
					If Me._catalogNameOverwrites.ContainsKey("*") Then
						Me._catalogNameOverwrites("*") = value
					Else
						Me._catalogNameOverwrites.Add("*", value)
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets the catalog overwrite hash table. Be aware that CatalogNameToUse and CatalogNameUsageSetting use this hash table as well.</summary>
		Public Property CatalogNameOverwrites() As CatalogNameOverwriteHashtable
			Get
				Return Me._catalogNameOverwrites
			End Get
			Set
				Me._catalogNameOverwrites = value
			End Set
		End Property

		''' <summary>Gets or sets the schema overwrite hash table.</summary>
		Public Property SchemaNameOverwrites() As SchemaNameOverwriteHashtable
			Get
				Return Me._schemaNameOverwrites
			End Get
			Set
				Me._schemaNameOverwrites = value
			End Set
		End Property
#End Region
	End Class
End Namespace
