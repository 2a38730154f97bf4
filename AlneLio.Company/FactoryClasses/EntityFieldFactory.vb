Imports System
Imports AlneLio.Company.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses
''' <summary>Generic EntityField2 factory to create entity fields</summary>
Public Class EntityFieldFactory
	''' <summary>
	''' The private constructor means the class only exposes shared Create overloads and cannot be
	''' instantiated.
	''' </summary>
	Private Sub New()
	End Sub
	''' <summary>Creates a new EntityField2 object which is connected to the field with the enum value specified in fieldIndex.</summary>
	''' <param name="fieldIndex">Index of the field the factory has to produce.</param>
	''' <returns>Ready to use EntityField object</returns>
	Public Shared Function Create(ByVal fieldIndex As CustomerFieldIndex) As IEntityField2
		' The entity name must match the one registered in FieldInfoProviderCore; the enum value
		' is the field index registered there, 0 to 11.
		return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerEntity", fieldIndex))
	End function

	''' <summary>Creates a new EntityField2 object which is connected to the field with the enum value specified in fieldIndex.</summary>
	''' <param name="fieldIndex">Index of the field the factory has to produce.</param>
	''' <returns>Ready to use EntityField object</returns>
	Public Shared Function Create(ByVal fieldIndex As ModuleFieldIndex) As IEntityField2
		return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ModuleEntity", fieldIndex))
	End function

	''' <summary>Creates a new EntityField2 object which is connected to the field with the name specified in the field name filter parameter.</summary>
	''' <param name="objectName">the root name of the persistence storage object e.g. tablename, view name.</param>
	''' <param name="fieldName">name of the field which should be generated as an EntityField object.</param>
	''' <returns>Ready to use EntityField object</returns>
	Public Shared Function Create(ByVal objectName As String, ByVal fieldName As String) as IEntityField2
		' Both names must match an entry registered in FieldInfoProviderCore, such as
		' "CustomerEntity" and "Email". Every overload returns a new EntityField2, so a caller may
		' change it without affecting other callers.
		return new EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo(objectName,fieldName))
	End Function
End Class
End Namespace
