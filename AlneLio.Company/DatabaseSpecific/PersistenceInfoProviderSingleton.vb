Option Strict On
Option Explicit On
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DatabaseSpecific
	''' <summary>
	''' Singleton implementation of the PersistenceInfoProvider. This class is the singleton wrapper around PersistenceInfoProviderCore instance.</summary>
	Friend NotInheritable Class PersistenceInfoProviderSingleton
		Private Shared ReadOnly _providerInstance As IPersistenceInfoProvider

		''' <summary>Private CTor</summary>
		Private Sub New()
		End Sub


		''' <summary>Initializes the <see cref="PersistenceInfoProviderSingleton"/> class.</summary>
		Shared Sub New()
			' The shared constructor runs once per application domain, and the runtime runs it
			' thread-safely, so every adapter shares this one provider.
			_providerInstance = New PersistenceInfoProviderCore()
		End Sub


		''' <summary>Gets the singleton instance of the PersistenceInfoProviderCore</summary>
		''' <returns>Instance of PersistenceInfoProvider object.</returns>
		Public Shared Function GetInstance() As IPersistenceInfoProvider
			Return _providerInstance
		End Function
	End Class
End Namespace
