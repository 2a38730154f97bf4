Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace DatabaseSpecific
	''' <summary>Class which holds the call to the stored procedures defined in the database, grouped in a perdatabase and persynonym group.</summary>
	Public Class RetrievalProcedures
		''' <summary>private ctor to prevent instantiation</summary>
		Private Sub New()
		End Sub
	End Class
End Namespace
