Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Field creation class for entity ActivationEntity</summary>
	Public Class ActivationFields
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new ActivationEntity.ModuleName field instance</summary>
		Public Shared ReadOnly Property ModuleName() As EntityField2
			Get
				' Each read builds a new field instance, so two reads return distinct objects.
				' DirectCast throws InvalidCastException if the factory's result is not an
				' EntityField2.
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ModuleName), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ActivationEntity.ActivationDate field instance</summary>
		Public Shared ReadOnly Property ActivationDate() As EntityField2
			Get
				' The ActivationFieldIndex member alone decides which field the factory builds, so
				' each property must pass its own member.
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ActivationDate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ActivationEntity.ActivationModule field instance</summary>
		Public Shared ReadOnly Property ActivationModule() As EntityField2
			Get
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ActivationModule), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ActivationEntity.ActivationType field instance</summary>
		Public Shared ReadOnly Property ActivationType() As EntityField2
			Get
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ActivationType), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ActivationEntity.ActivationTrialPeriod field instance</summary>
		Public Shared ReadOnly Property ActivationTrialPeriod() As EntityField2
			Get
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ActivationTrialPeriod), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ActivationEntity.ActivationEmail field instance</summary>
		Public Shared ReadOnly Property ActivationEmail() As EntityField2
			Get
				Return DirectCast(FactoryClasses.EntityFieldFactory.Create(ActivationFieldIndex.ActivationEmail), EntityField2)
			End Get
		End Property
	End Class
End Namespace
