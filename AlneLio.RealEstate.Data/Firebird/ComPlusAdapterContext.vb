Imports System
Imports System.Data

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports FirebirdSql.Data.FirebirdClient

Namespace Firebird

	''' <summary>
	''' COM Enterprise Services wrapper for the DataAccessAdapter class. Is able to
	''' double as an IDataAccessAdapter derived class. 
	''' </summary>
	Public Class ComPlusAdapterContext	
		Inherits ComPlusAdapterContextBase

		''' <summary>CTor. Will set the InnerAdapter property to the selected adapter</summary>
		Public Sub New()
			' The inner adapter gets this context as its host, so its work runs under the COM+
			' context. It reads its connection string from the config key.
			MyBase.New()
			' set the inner adapter to the selected adatper for this context
			MyBase.SetAdapter(new DataAccessAdapter(Me))
		End Sub
		
		''' <summary>
		''' Creates a new IDbConnection object and returns it. Will use the connection string specified. If no connection string is
		''' specified, it will use the default connection string (if set)
		''' </summary>
		''' <param name="connectionString">String with the connection to open.</param>
		''' <returns>A new connection object of the type needed or Nothing if creation of the object failed.</returns>
		Protected overrides function CreateDatabaseConnection(ByVal connectionString As String) As IDbConnection
			' Same connection type the adapter creates, so both paths yield FbConnection
			' instances.
			return new FbConnection(connectionString)
		End Function
		
	End Class
End Namespace
