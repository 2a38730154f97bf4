Option Strict On
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DatabaseSpecific
	''' <summary>
	''' Class needed to be able to enlist an adapter in a Com+ context, so it can participate
	''' in distributed transactions based on Com+
	''' </summary>
	Public Class ComPlusAdapterContext
		Inherits ComPlusAdapterContextBase
		''' <summary> Creates a new instance of the ComPlus context without having to be called by a COM component.</summary>
		Public Sub New()
			' The adapter receives this context in its constructor, so the two reference each
			' other. The connection string is read from the config file.
			MyBase.SetAdapter(New DataAccessAdapter(Me))
		End Sub

		Protected Overrides Function CreateDatabaseConnection(connectionString As String) As IDbConnection
			Return New SqlConnection(connectionString)
		End Function
	End Class
End Namespace
