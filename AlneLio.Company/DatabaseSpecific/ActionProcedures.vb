Imports System
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.DQE.SqlServer
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses
Imports AlneLio.Company.HelperClasses

Namespace DatabaseSpecific
	''' <summary>
	''' Class which holds the description of the action procedures defined in the directly related databases
	''' </summary>
	Public Class ActionProcedures
		''' <summary>
		''' The private constructor prevents instantiation, and the class declares no procedures.
		''' </summary>
		Private Sub New()
		End Sub
	End Class
End Namespace
