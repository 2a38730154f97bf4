Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports FirebirdSql.Data.FirebirdClient

Namespace Firebird

	''' <summary>
	''' Utilitity class which is used to access the action Procedures. 
	''' </summary>
	Public Class ActionProcedures

		#Region "Class Member Declarations"
		#End Region

		''' <summary>
		''' Private so no instance of this class can be created.
		''' </summary>
		Private Sub New()
		End Sub
	End Class
End Namespace
