' Provides the envelope entity's fields as shared, read-only EntityField2 properties for LLBLGen
' Pro adapter queries. Each one is built on every read by handing one EnvelopeFieldIndex member to
' EntityFieldFactory.Create.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class EnvelopeFields
#Region "Class Property Declarations"
		''' <summary>
		''' The index member chosen here decides which field definition the factory returns. Keep
		''' the property and its EnvelopeFieldIndex member in step when either one changes.
		''' </summary>
		Public Shared ReadOnly Property Templateid() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Templateid)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Description)
			End Get
		End Property
		Public Shared ReadOnly Property Templatetype() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Templatetype)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>
		''' Descriminator is spelled exactly as the EnvelopeFieldIndex member it mirrors. Changing
		''' the spelling on only one side breaks compilation of this getter or of callers that use
		''' the property.
		''' </summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				Return EntityFieldFactory.Create(EnvelopeFieldIndex.Descriminator)
			End Get
		End Property
#End Region
	End Class
End Namespace
