Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace FactoryClasses
	''' <summary>Factory to create new, empty CalllogEntity objects.</summary>
	<Serializable()>
	Public Class CalllogEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' The name string and the EntityType value must refer to the same entity; renaming one
			' without the other leaves the two out of step. The class is marked Serializable so an
			' instance can be serialized along with any object that holds it. With no
			' CreateHierarchyFields override here, the base class version serves CalllogEntity.
			MyBase.New("CalllogEntity", EntityType.CalllogEntity)
		End Sub

		''' <summary> Creates a new, empty CalllogEntity object.</summary>
		''' <returns>A new, empty CalllogEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			' A fresh instance is returned on every call; nothing is cached or shared between
			' callers.
			Return New CalllogEntity()
		End Function

		''' <summary> Creates a new, empty CalllogEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty CalllogEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			' The fields object is passed straight to the entity constructor; nothing in this
			' factory checks that it was built for CalllogEntity.
			Return New CalllogEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ChartEntity objects.</summary>
	<Serializable()>
	Public Class ChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' Keep "ChartEntity" and EntityType.ChartEntity together; the hierarchy lookup below
			' relies on the same name.
			MyBase.New("ChartEntity", EntityType.ChartEntity)
		End Sub

		''' <summary> Creates a new, empty ChartEntity object.</summary>
		''' <returns>A new, empty ChartEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ChartEntity()
		End Function

		''' <summary> Creates a new, empty ChartEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ChartEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			' The caller supplies the fields; a set from CreateHierarchyFields fits this type, but
			' nothing here enforces that.
			Return New ChartEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Both GetInstance calls reach the same shared inheritance provider, so the field list
			' and the provider handed to the new fields object come from one source. The
			' "ChartEntity" literal must match the name given to the base constructor; a
			' misspelling still compiles and only shows up when the lookup runs.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ComparableChartEntity objects.</summary>
	<Serializable()>
	Public Class ComparableChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ComparableChartEntity", EntityType.ComparableChartEntity)
		End Sub

		''' <summary> Creates a new, empty ComparableChartEntity object.</summary>
		''' <returns>A new, empty ComparableChartEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ComparableChartEntity()
		End Function

		''' <summary> Creates a new, empty ComparableChartEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ComparableChartEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ComparableChartEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The name literal is the only thing that differs between the hierarchy factories, and
			' it must stay equal to the "ComparableChartEntity" passed to the base constructor.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ComparableChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ComparablepropertyEntity objects.</summary>
	<Serializable()>
	Public Class ComparablepropertyEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ComparablepropertyEntity", EntityType.ComparablepropertyEntity)
		End Sub

		''' <summary> Creates a new, empty ComparablepropertyEntity object.</summary>
		''' <returns>A new, empty ComparablepropertyEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ComparablepropertyEntity()
		End Function

		''' <summary> Creates a new, empty ComparablepropertyEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ComparablepropertyEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ComparablepropertyEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The string passed to GetHierarchyFields is not checked by the compiler, so renaming
			' ComparablepropertyEntity means updating this literal and the constructor's in step.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ComparablepropertyEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ComparableReportEntity objects.</summary>
	<Serializable()>
	Public Class ComparableReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ComparableReportEntity", EntityType.ComparableReportEntity)
		End Sub

		''' <summary> Creates a new, empty ComparableReportEntity object.</summary>
		''' <returns>A new, empty ComparableReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ComparableReportEntity()
		End Function

		''' <summary> Creates a new, empty ComparableReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ComparableReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ComparableReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Hierarchy fields are looked up by name, so "ComparableReportEntity" here must match
			' the entity name the provider knows and the one passed to the base constructor.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ComparableReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ContactEntity objects.</summary>
	<Serializable()>
	Public Class ContactEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ContactEntity", EntityType.ContactEntity)
		End Sub

		''' <summary> Creates a new, empty ContactEntity object.</summary>
		''' <returns>A new, empty ContactEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ContactEntity()
		End Function

		''' <summary> Creates a new, empty ContactEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ContactEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ContactEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' A new fields object is built on every call; the provider supplies the fields for the
			' whole ContactEntity hierarchy rather than a fixed list written here.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ContactEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ContactlocationsEntity objects.</summary>
	<Serializable()>
	Public Class ContactlocationsEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no CreateHierarchyFields override, so the base class version is used for
			' ContactlocationsEntity.
			MyBase.New("ContactlocationsEntity", EntityType.ContactlocationsEntity)
		End Sub

		''' <summary> Creates a new, empty ContactlocationsEntity object.</summary>
		''' <returns>A new, empty ContactlocationsEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ContactlocationsEntity()
		End Function

		''' <summary> Creates a new, empty ContactlocationsEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ContactlocationsEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ContactlocationsEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ContactreminderEntity objects.</summary>
	<Serializable()>
	Public Class ContactreminderEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no CreateHierarchyFields override, so ContactreminderEntity falls back to
			' the base class version.
			MyBase.New("ContactreminderEntity", EntityType.ContactreminderEntity)
		End Sub

		''' <summary> Creates a new, empty ContactreminderEntity object.</summary>
		''' <returns>A new, empty ContactreminderEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ContactreminderEntity()
		End Function

		''' <summary> Creates a new, empty ContactreminderEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ContactreminderEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ContactreminderEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ContractorEntity objects.</summary>
	<Serializable()>
	Public Class ContractorEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ContractorEntity", EntityType.ContractorEntity)
		End Sub

		''' <summary> Creates a new, empty ContractorEntity object.</summary>
		''' <returns>A new, empty ContractorEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ContractorEntity()
		End Function

		''' <summary> Creates a new, empty ContractorEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ContractorEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ContractorEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Keep this literal equal to the constructor's "ContractorEntity"; a mismatch would
			' hand out hierarchy fields for a different entity than this factory creates.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ContractorEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty DocumentEntity objects.</summary>
	<Serializable()>
	Public Class DocumentEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' This factory has no hierarchy override; DocumentEntity uses the base class
			' CreateHierarchyFields.
			MyBase.New("DocumentEntity", EntityType.DocumentEntity)
		End Sub

		''' <summary> Creates a new, empty DocumentEntity object.</summary>
		''' <returns>A new, empty DocumentEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New DocumentEntity()
		End Function

		''' <summary> Creates a new, empty DocumentEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty DocumentEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New DocumentEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty DoorknockerEntity objects.</summary>
	<Serializable()>
	Public Class DoorknockerEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("DoorknockerEntity", EntityType.DoorknockerEntity)
		End Sub

		''' <summary> Creates a new, empty DoorknockerEntity object.</summary>
		''' <returns>A new, empty DoorknockerEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New DoorknockerEntity()
		End Function

		''' <summary> Creates a new, empty DoorknockerEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty DoorknockerEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New DoorknockerEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The field list comes from the provider by the name "DoorknockerEntity", so the
			' literal must follow any rename of the entity.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("DoorknockerEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty DoorknockerscheduleEntity objects.</summary>
	<Serializable()>
	Public Class DoorknockerscheduleEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' The base class CreateHierarchyFields serves DoorknockerscheduleEntity, unlike the
			' DoorknockerEntity factory, which overrides it.
			MyBase.New("DoorknockerscheduleEntity", EntityType.DoorknockerscheduleEntity)
		End Sub

		''' <summary> Creates a new, empty DoorknockerscheduleEntity object.</summary>
		''' <returns>A new, empty DoorknockerscheduleEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New DoorknockerscheduleEntity()
		End Function

		''' <summary> Creates a new, empty DoorknockerscheduleEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty DoorknockerscheduleEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New DoorknockerscheduleEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty EmailaccountEntity objects.</summary>
	<Serializable()>
	Public Class EmailaccountEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no hierarchy override here, so the base class version applies to
			' EmailaccountEntity.
			MyBase.New("EmailaccountEntity", EntityType.EmailaccountEntity)
		End Sub

		''' <summary> Creates a new, empty EmailaccountEntity object.</summary>
		''' <returns>A new, empty EmailaccountEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New EmailaccountEntity()
		End Function

		''' <summary> Creates a new, empty EmailaccountEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty EmailaccountEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New EmailaccountEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty EmploymentEntity objects.</summary>
	<Serializable()>
	Public Class EmploymentEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' EmploymentEntity relies on the base class CreateHierarchyFields, since this factory
			' does not override it.
			MyBase.New("EmploymentEntity", EntityType.EmploymentEntity)
		End Sub

		''' <summary> Creates a new, empty EmploymentEntity object.</summary>
		''' <returns>A new, empty EmploymentEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New EmploymentEntity()
		End Function

		''' <summary> Creates a new, empty EmploymentEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty EmploymentEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New EmploymentEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty EnvelopeEntity objects.</summary>
	<Serializable()>
	Public Class EnvelopeEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("EnvelopeEntity", EntityType.EnvelopeEntity)
		End Sub

		''' <summary> Creates a new, empty EnvelopeEntity object.</summary>
		''' <returns>A new, empty EnvelopeEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New EnvelopeEntity()
		End Function

		''' <summary> Creates a new, empty EnvelopeEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty EnvelopeEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New EnvelopeEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Same lookup as the other hierarchy factories; "EnvelopeEntity" must match the name
			' registered with the inheritance provider.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("EnvelopeEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty EstimateEntity objects.</summary>
	<Serializable()>
	Public Class EstimateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("EstimateEntity", EntityType.EstimateEntity)
		End Sub

		''' <summary> Creates a new, empty EstimateEntity object.</summary>
		''' <returns>A new, empty EstimateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New EstimateEntity()
		End Function

		''' <summary> Creates a new, empty EstimateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty EstimateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New EstimateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The fields for EstimateEntity are resolved by name at run time, so a wrong literal
			' compiles and fails only when this method is called.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("EstimateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty FileEntity objects.</summary>
	<Serializable()>
	Public Class FileEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("FileEntity", EntityType.FileEntity)
		End Sub

		''' <summary> Creates a new, empty FileEntity object.</summary>
		''' <returns>A new, empty FileEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New FileEntity()
		End Function

		''' <summary> Creates a new, empty FileEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty FileEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New FileEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' "FileEntity" here and in the constructor must name the same entity for the hierarchy
			' fields to fit the objects this factory creates.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("FileEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty HardMoneyScriptEntity objects.</summary>
	<Serializable()>
	Public Class HardMoneyScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("HardMoneyScriptEntity", EntityType.HardMoneyScriptEntity)
		End Sub

		''' <summary> Creates a new, empty HardMoneyScriptEntity object.</summary>
		''' <returns>A new, empty HardMoneyScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New HardMoneyScriptEntity()
		End Function

		''' <summary> Creates a new, empty HardMoneyScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty HardMoneyScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New HardMoneyScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The lookup name must stay "HardMoneyScriptEntity", matching the constructor, or the
			' returned fields belong to another type.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("HardMoneyScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty InvestmentEntity objects.</summary>
	<Serializable()>
	Public Class InvestmentEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no CreateHierarchyFields override, so InvestmentEntity uses the base class
			' version.
			MyBase.New("InvestmentEntity", EntityType.InvestmentEntity)
		End Sub

		''' <summary> Creates a new, empty InvestmentEntity object.</summary>
		''' <returns>A new, empty InvestmentEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New InvestmentEntity()
		End Function

		''' <summary> Creates a new, empty InvestmentEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty InvestmentEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New InvestmentEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LandlordBuyerScriptEntity objects.</summary>
	<Serializable()>
	Public Class LandlordBuyerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LandlordBuyerScriptEntity", EntityType.LandlordBuyerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty LandlordBuyerScriptEntity object.</summary>
		''' <returns>A new, empty LandlordBuyerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LandlordBuyerScriptEntity()
		End Function

		''' <summary> Creates a new, empty LandlordBuyerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LandlordBuyerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LandlordBuyerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The string key ties this factory to the provider's data for
			' LandlordBuyerScriptEntity; keep it equal to the constructor's name.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("LandlordBuyerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty LayoutEntity objects.</summary>
	<Serializable()>
	Public Class LayoutEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' LayoutEntity gets the base class CreateHierarchyFields, since this factory does not
			' override it.
			MyBase.New("LayoutEntity", EntityType.LayoutEntity)
		End Sub

		''' <summary> Creates a new, empty LayoutEntity object.</summary>
		''' <returns>A new, empty LayoutEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LayoutEntity()
		End Function

		''' <summary> Creates a new, empty LayoutEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LayoutEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LayoutEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LenderEntity objects.</summary>
	<Serializable()>
	Public Class LenderEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LenderEntity", EntityType.LenderEntity)
		End Sub

		''' <summary> Creates a new, empty LenderEntity object.</summary>
		''' <returns>A new, empty LenderEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LenderEntity()
		End Function

		''' <summary> Creates a new, empty LenderEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LenderEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LenderEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Hierarchy fields for LenderEntity are built fresh on each call from the shared
			' provider, keyed by this literal.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("LenderEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty LenderChartEntity objects.</summary>
	<Serializable()>
	Public Class LenderChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LenderChartEntity", EntityType.LenderChartEntity)
		End Sub

		''' <summary> Creates a new, empty LenderChartEntity object.</summary>
		''' <returns>A new, empty LenderChartEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LenderChartEntity()
		End Function

		''' <summary> Creates a new, empty LenderChartEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LenderChartEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LenderChartEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' "LenderChartEntity" must match the constructor's name; the compiler does not check
			' it.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("LenderChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty LenderReportEntity objects.</summary>
	<Serializable()>
	Public Class LenderReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LenderReportEntity", EntityType.LenderReportEntity)
		End Sub

		''' <summary> Creates a new, empty LenderReportEntity object.</summary>
		''' <returns>A new, empty LenderReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LenderReportEntity()
		End Function

		''' <summary> Creates a new, empty LenderReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LenderReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LenderReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The provider resolves "LenderReportEntity" by name, so this literal and the
			' constructor's must change together.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("LenderReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty LettercampaignEntity objects.</summary>
	<Serializable()>
	Public Class LettercampaignEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no hierarchy override, so LettercampaignEntity uses the base class version.
			MyBase.New("LettercampaignEntity", EntityType.LettercampaignEntity)
		End Sub

		''' <summary> Creates a new, empty LettercampaignEntity object.</summary>
		''' <returns>A new, empty LettercampaignEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LettercampaignEntity()
		End Function

		''' <summary> Creates a new, empty LettercampaignEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LettercampaignEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LettercampaignEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LetterrecipientEntity objects.</summary>
	<Serializable()>
	Public Class LetterrecipientEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' LetterrecipientEntity relies on the base class CreateHierarchyFields.
			MyBase.New("LetterrecipientEntity", EntityType.LetterrecipientEntity)
		End Sub

		''' <summary> Creates a new, empty LetterrecipientEntity object.</summary>
		''' <returns>A new, empty LetterrecipientEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LetterrecipientEntity()
		End Function

		''' <summary> Creates a new, empty LetterrecipientEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LetterrecipientEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LetterrecipientEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LetterscheduleEntity objects.</summary>
	<Serializable()>
	Public Class LetterscheduleEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			' There is no hierarchy override here, so the base class version serves
			' LetterscheduleEntity.
			MyBase.New("LetterscheduleEntity", EntityType.LetterscheduleEntity)
		End Sub

		''' <summary> Creates a new, empty LetterscheduleEntity object.</summary>
		''' <returns>A new, empty LetterscheduleEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LetterscheduleEntity()
		End Function

		''' <summary> Creates a new, empty LetterscheduleEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LetterscheduleEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LetterscheduleEntity(fields)
		End Function
	End Class

End Namespace
