Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity SelectiontypeEntity</summary>
	Public Class SelectiontypeFields
		''' <summary>Creates a new SelectiontypeEntity.Selectioncategory field instance</summary>
		Public Shared ReadOnly Property Selectioncategory() As EntityField2
			Get
				' This class exposes no id field. Selectioncategory and Selectionvalue are the
				' only non-timestamp fields available for filters.
				Return CType(EntityFieldFactory.Create(SelectiontypeFieldIndex.Selectioncategory), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new SelectiontypeEntity.Selectionvalue field instance</summary>
		Public Shared ReadOnly Property Selectionvalue() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SelectiontypeFieldIndex.Selectionvalue), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new SelectiontypeEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' As elsewhere, each read calls the factory anew, and the order of properties here
				' does not affect which column is produced.
				Return CType(EntityFieldFactory.Create(SelectiontypeFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new SelectiontypeEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SelectiontypeFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

	End Class
End Namespace
