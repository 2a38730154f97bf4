Imports System.Data.Common


Namespace HelperClasses
	
End Namespace
