Imports System
Imports System.Data
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports FirebirdSql.Data.FirebirdClient
Imports SD.LLBLGen.Pro.DQE.Firebird

Namespace Firebird

	''' <summary>
	''' Concrete adapter definition class for the Firebird database.
	''' </summary>
	Public Class DataAccessAdapter
		Inherits DataAccessAdapterBase

		#Region "Class Member Declarations"
		''' <summary> The ConnectionStringKeyName which is used to read the ConnectionString from the application configuration file.</summary>
		Public Shared ConnectionStringKeyName As String = "Main.ConnectionString"
		#End Region

		#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			' Every adapter shares the one persistence info provider, which its static constructor
			' builds once.
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance())
			InitClass(Me.ReadConnectionStringFromConfig(), False)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="comPlusContextHost">The IComPlusAdapterContext instance which hosts the adapter.</param>
		Public Sub New(ByVal comPlusContextHost As IComPlusAdapterContext)
			' The adapter runs under the given COM+ context host, but its connection string still
			' comes from the config key.
			MyBase.New(comPlusContextHost, PersistenceInfoProviderSingleton.GetInstance())
			InitClass(Me.ReadConnectionStringFromConfig(), False)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="comPlusContextHost">The IComPlusAdapterContext instance which hosts the adapter.</param>
		''' <param name="connectionString">The ConnectionString to use.</param>
		Public Sub New(ByVal comPlusContextHost As IComPlusAdapterContext, ByVal connectionString As String) 
			MyBase.New(comPlusContextHost, PersistenceInfoProviderSingleton.GetInstance())
			InitClass(connectionString, False)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="keepConnectionOpen">when set to true the connection won't be closed after a low-level API call was completed.</param>
		Public Sub New(ByVal keepConnectionOpen As Boolean)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance())
			InitClass(Me.ReadConnectionStringFromConfig(), keepConnectionOpen)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="connectionString">The ConnectionString to use.</param>
		Public Sub New(ByVal connectionString As String)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance())
			InitClass(connectionString, False)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="connectionString">The ConnectionString to use.</param>
		''' <param name="keepConnectionOpen">when set to true the connection won't be closed after a low-level API call was completed.</param>
		Public Sub New(ByVal connectionString As String, ByVal keepConnectionOpen As Boolean)
			MyBase.New(PersistenceInfoProviderSingleton.GetInstance())
			InitClass(connectionString, keepConnectionOpen)
		End Sub

		#End Region


		#Region "ActionProcedure and RetrievalProcedure calling code"
		''' <summary>Calls a StoredProcedure which returns values by means of OUTPUT parameters.</summary>
		''' <param name="storedProcedureToCall">The name of the stored procedure to call.</param>
		''' <param name="parameters">the parameters to specify for the stored procedure.</param>
		''' <returns>amount of rows affected</returns>
		Public Overridable Function CallActionStoredProcedure(ByVal storedProcedureToCall As String, ByVal parameters() As FbParameter) As Integer
			' The connection and any running transaction are attached before execution, so the
			' procedure joins the adapter's transaction instead of running outside it.
			Dim command As New FbCommand(storedProcedureToCall)
			command.Connection = DirectCast(Me.GetActiveConnection(), FbConnection)
			If Me.IsTransactionInProgress Then
				command.Transaction = DirectCast(Me.PhysicalTransaction, FbTransaction)
			End If
			command.CommandType = CommandType.StoredProcedure
			' Stays -1 only if ExecuteNonQuery itself returns it; a failure throws instead of
			' returning this value.
			Dim amountAffected As Integer = -1
			Try 
				' Unlike the retrieval calls, Nothing entries are not skipped here. An empty array
				' adds no parameters, and a Nothing array throws before anything runs.
				For i As Integer = 0 To parameters.Length - 1
					command.Parameters.Add(parameters(i))
				Next
				' Opened only after the parameters are in place. The Finally block closes it
				' again.
				Me.OpenConnection()
				amountAffected = command.ExecuteNonQuery()
			Finally
				command.Dispose()
				' While a transaction is in progress it still needs this connection, so the
				' connection stays open until commit or rollback.
				If Not (Me.KeepConnectionOpen Or Me.IsTransactionInProgress) Then
					Me.CloseConnection()
				End If
			End Try
			Return amountAffected
		End Function


		''' <summary>Calls a StoredProcedure which doesn't return resultsets but returns just imminent values.</summary>
		''' <param name="storedProcedureToCall">The name of the stored procedure to call.</param>
		''' <param name="parameters">the parameters to specify for the stored procedure.</param>
		''' <param name="tableToFill">the table to use to write the retrieved values to.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function CallRetrievalStoredProcedure(ByVal storedProcedureToCall As String, ByVal parameters() As FbParameter, ByVal tableToFill As DataTable) As Boolean
			' This overload never opens or closes the connection itself. Fill opens a closed
			' connection and closes it again afterwards.
			Dim command As New FbCommand(storedProcedureToCall)
			command.Connection = DirectCast(Me.GetActiveConnection(), FbConnection)
			If Me.IsTransactionInProgress Then
				command.Transaction = DirectCast(Me.PhysicalTransaction, FbTransaction)
			End If
			command.CommandType = CommandType.StoredProcedure
			Try 
				Dim dataAdapter As FbDataAdapter = DirectCast(Me.CreateNewPhysicalDataAdapter(), FbDataAdapter)
				dataAdapter.SelectCommand = command
				For i As Integer = 0 To parameters.Length - 1
					' Nothing entries are skipped, so callers may leave optional parameter slots
					' as Nothing.
					If parameters(i) IsNot Nothing Then
						command.Parameters.Add(parameters(i))
					End If
				Next
				' Fill adds rows to whatever tableToFill already holds.
				dataAdapter.Fill(tableToFill)
				dataAdapter.Dispose()
			Finally
				command.Dispose()
			End Try
			' Always True, because a failure surfaces as an exception and never as False.
			Return True
		End Function


		''' <summary>Calls a StoredProcedure which does return resultsets.</summary>
		''' <param name="storedProcedureToCall">The name of the stored procedure to call.</param>
		''' <param name="parameters">the parameters to specify for the stored procedure.</param>
		''' <param name="dataSetToFill">the dataset to use to write the retrieved data to.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function CallRetrievalStoredProcedure(ByVal storedProcedureToCall As String, ByVal parameters() As FbParameter, ByVal dataSetToFill As DataSet) as Boolean
			' Same steps as the table overload, but Fill adds a table to dataSetToFill for each
			' result set returned.
			Dim command As New FbCommand(storedProcedureToCall)
			command.Connection = DirectCast(Me.GetActiveConnection(), FbConnection)
			If Me.IsTransactionInProgress Then
				command.Transaction = DirectCast(Me.PhysicalTransaction, FbTransaction)
			End If
			command.CommandType = CommandType.StoredProcedure
			Dim dataAdapter As FbDataAdapter = DirectCast(Me.CreateNewPhysicalDataAdapter(), FbDataAdapter)
			Try
				dataAdapter.SelectCommand = command
				For i As Integer = 0 To parameters.Length - 1
					If parameters(i) IsNot Nothing Then
						command.Parameters.Add(parameters(i))
					End If
				Next
				dataAdapter.Fill(dataSetToFill)
			Finally
				dataAdapter.Dispose()
				command.Dispose()
			End Try
			' Always True, because failures throw.
			Return True
		End Function
		#End Region

		#Region "Class Property Declarations"
		#End Region

		#Region "Class Helper Function Definitions"
		''' <summary>
		''' Inserts the persistence info objects for Refset and Bulk predicates into the IPredicateExpression passed, following the 
		''' PlaceHolder concept. Needed to get the correct column-names and correct tablename in the FROM clause (in case of a
		''' Custom FROM clause)
		''' </summary>
		''' <param name="expression">Expression.</param>
		Protected Overrides Sub InsertPersistenceInfoObjects(ByVal expression As IPredicateExpression)
			' Nothing is accepted, so nested calls can pass optional sub-expressions without
			' checking them first.
			If expression Is Nothing Then Return
		
			' An explicit stack walks nested predicate expressions without one recursive call per
			' nesting level. Visiting order does not matter, because each predicate is filled in
			' on its own.
			Dim toVisit As System.Collections.Stack = New System.Collections.Stack
			toVisit.Push(expression)

			While toVisit.Count > 0
				Dim currentExpression As IPredicateExpression = DirectCast(toVisit.Pop(), IPredicateExpression)
				For i As Integer = 0 To currentExpression.Count - 1
					' Elements of any other type are skipped.
					Select Case currentExpression(i).Type
						Case PredicateExpressionElementType.Predicate
							Dim pred As IPredicate = DirectCast(currentExpression(i).Contents, IPredicate)
							Select Case pred.InstanceType
								Case PredicateType.PredicateExpression
									toVisit.Push(DirectCast(currentExpression(i).Contents, IPredicateExpression))
								Case PredicateType.FieldBetweenPredicate
									Dim toCheck As FieldBetweenPredicate = DirectCast(pred, FieldBetweenPredicate)
									' Persistence info that is already set is kept. Only missing
									' entries are filled, so running this twice changes nothing.
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
									' The begin and end values get persistence info only when they
									' are fields rather than values.
									If toCheck.BeginIsField AndAlso toCheck.PersistenceInfoBegin Is Nothing Then
										toCheck.PersistenceInfoBegin = GetFieldPersistenceInfo(toCheck.FieldBeginCore)
									End If
									If toCheck.EndIsField AndAlso toCheck.PersistenceInfoEnd Is Nothing Then
										toCheck.PersistenceInfoEnd = GetFieldPersistenceInfo(toCheck.FieldEndCore)
									End If
								Case PredicateType.FieldCompareNullPredicate
									Dim toCheck As FieldCompareNullPredicate = DirectCast(pred, FieldCompareNullPredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
								Case PredicateType.FieldCompareValuePredicate
									Dim toCheck As FieldCompareValuePredicate = DirectCast(pred, FieldCompareValuePredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
								Case PredicateType.FieldLikePredicate
									Dim toCheck As FieldLikePredicate = DirectCast(pred, FieldLikePredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
								Case PredicateType.FieldCompareRangePredicate
									Dim toCheck As FieldCompareRangePredicate = DirectCast(pred, FieldCompareRangePredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
								Case PredicateType.FieldCompareExpressionPredicate
									Dim toCheck As FieldCompareExpressionPredicate = DirectCast(pred, FieldCompareExpressionPredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
									' The compared expression can hold fields of its own, so it is
									' resolved recursively.
									If toCheck.ExpressionToCompareWith IsNot Nothing Then
										InsertPersistenceInfoObjects(toCheck.ExpressionToCompareWith)
									End If
								Case PredicateType.FieldFullTextSearchPredicate
									Dim toCheck As FieldFullTextSearchPredicate = DirectCast(pred, FieldFullTextSearchPredicate)
									If toCheck.PersistenceInfo Is Nothing Then
										toCheck.PersistenceInfo = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
								Case PredicateType.FieldCompareSetPredicate
									Dim toCheck As FieldCompareSetPredicate = DirectCast(pred, FieldCompareSetPredicate)
									' FieldCore may be Nothing here, so it is checked before the
									' lookup. SetFieldCore is looked up unchecked.
									If toCheck.PersistenceInfoField Is Nothing AndAlso toCheck.FieldCore IsNot Nothing Then
										toCheck.PersistenceInfoField = GetFieldPersistenceInfo(toCheck.FieldCore)
									End If
									If toCheck.PersistenceInfoSetField Is Nothing Then
										toCheck.PersistenceInfoSetField = GetFieldPersistenceInfo(toCheck.SetFieldCore)
									End If
									' The filter, relations, sorter and group-by of the set each
									' hold their own fields that need persistence info.
									InsertPersistenceInfoObjects(toCheck.SetFilterAsPredicateExpression)
									InsertPersistenceInfoObjects(toCheck.SetRelations)
									InsertPersistenceInfoObjects(toCheck.SetSorter)
									InsertPersistenceInfoObjects(toCheck.GroupByClause)
								Case Else
									' Predicate types not listed above go to
									' OnInsertPersistenceObjects.
									OnInsertPersistenceObjects(pred)
							End Select
					End Select
				Next
			End While
		End Sub


		''' <summary>
		''' Creates the dynamic query engine so the adapter can support actual querying logic
		''' </summary>
		''' <returns>DynamicQueryEngineBase extension object which supports the logic to execute queries for the db platform used</returns>
		Protected overrides function CreateDynamicQueryEngine() As DynamicQueryEngineBase
			return new DynamicQueryEngine()
		End Function
		
		''' <summary>
		''' Creates a new IDbConnection object and returns it. Will use the connection string specified. If no connection string is
		''' specified, it will use the default connection string (if set)
		''' </summary>
		''' <returns>A new connection object of the type needed or Nothing if creation of the object failed.</returns>
		Protected overrides function CreateNewPhysicalConnection(ByVal connectionString As String) As IDbConnection
			return new FbConnection(connectionString)
		End Function
		
		''' <summary>
		''' Creates a new IDbTransaction object based on the current transaction settings and returns it.
		''' </summary>
		''' <returns>A new transaction object or Nothing if creation failed.</returns>
		Protected overrides function CreateNewPhysicalTransaction() As IDbTransaction
			' Built on the active connection, so the transaction and later commands share one
			' connection. The isolation level and name come from the base-class settings.
			return DirectCast(Me.GetActiveConnection(), FbConnection).BeginTransaction(MyBase.TransactionIsolationLevel, MyBase.TransactionName)
		End Function
	
		''' <summary>
		''' Creates a new IDbDataAdapter object and returns it.
		''' </summary>
		''' <returns>A new IDbDataAdapter object of the type needed or Nothing if creation of the object failed.</returns>
		Protected overrides function CreateNewPhysicalDataAdapter() As DbDataAdapter
			return new FbDataAdapter() 
		End Function
	
		Private Sub InitClass(ByVal connectionString As String, ByVal keepConnectionOpen As Boolean)
			Me.ConnectionString = connectionString
			Me.KeepConnectionOpen = keepConnectionOpen
			' 0 lets a command run without a time limit; the provider rejects a negative timeout.
			Me.CommandTimeOut = 0
		End Sub


		Private Function ReadConnectionStringFromConfig() As String
			' The key is read at construction, so changing ConnectionStringKeyName affects only
			' adapters created afterwards.
			return ConfigFileHelper.ReadConnectionStringFromConfig(ConnectionStringKeyName)
		End Function
		#End Region

	End Class
End Namespace
