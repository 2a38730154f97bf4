' An empty class that code outside it cannot instantiate.
Namespace Firebird
Public Class RetrievalProcedures

	''' <summary>
	''' Private, so only this class itself could create an instance.
	''' </summary>
	Private Sub New()
	End Sub

End Class
End Namespace
