Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Firebird

	''' <summary>
	''' Singleton implementation of the PersistenceInfoProvider. This class can't be inherited. 
	''' </summary>
	NotInheritable Class PersistenceInfoProviderSingleton
		''' <summary>The singleton instance</summary>
		Private Shared ReadOnly _providerInstance As IPersistenceInfoProvider

		''' <summary>Private CTor</summary>
		Private Sub New()
		End Sub
	
		''' <summary>Static CTor for setting up all meta-data and singleton instance.</summary>
		Shared Sub New()
			' Runs once, before the first GetInstance call. The runtime makes this initialization
			' thread-safe, so all adapters share one provider.
			_providerInstance = new PersistenceInfoProviderCore()
		End Sub
		
		''' <summary>Gets the singleton instance of the PersistenceInfoProviderCore</summary>
		''' <returns>Instance of the PeristenceInfoProvider.</returns>
		Public Shared Function GetInstance() As IPersistenceInfoProvider
			return _providerInstance
		End Function
	
	End Class
End Namespace
