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

	''' <summary>Factory to create new, empty LettertemplateEntity objects.</summary>
	<Serializable()>
	Public Class LettertemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LettertemplateEntity", EntityType.LettertemplateEntity)
		End Sub

		''' <summary> Creates a new, empty LettertemplateEntity object.</summary>
		''' <returns>A new, empty LettertemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LettertemplateEntity()
		End Function

		''' <summary> Creates a new, empty LettertemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LettertemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LettertemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("LettertemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty LienEntity objects.</summary>
	<Serializable()>
	Public Class LienEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LienEntity", EntityType.LienEntity)
		End Sub

		''' <summary> Creates a new, empty LienEntity object.</summary>
		''' <returns>A new, empty LienEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LienEntity()
		End Function

		''' <summary> Creates a new, empty LienEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LienEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LienEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LoandocumentEntity objects.</summary>
	<Serializable()>
	Public Class LoandocumentEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LoandocumentEntity", EntityType.LoandocumentEntity)
		End Sub

		''' <summary> Creates a new, empty LoandocumentEntity object.</summary>
		''' <returns>A new, empty LoandocumentEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LoandocumentEntity()
		End Function

		''' <summary> Creates a new, empty LoandocumentEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LoandocumentEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LoandocumentEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty LoanpacketEntity objects.</summary>
	<Serializable()>
	Public Class LoanpacketEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("LoanpacketEntity", EntityType.LoanpacketEntity)
		End Sub

		''' <summary> Creates a new, empty LoanpacketEntity object.</summary>
		''' <returns>A new, empty LoanpacketEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New LoanpacketEntity()
		End Function

		''' <summary> Creates a new, empty LoanpacketEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty LoanpacketEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New LoanpacketEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty MailcampaignEntity objects.</summary>
	<Serializable()>
	Public Class MailcampaignEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("MailcampaignEntity", EntityType.MailcampaignEntity)
		End Sub

		''' <summary> Creates a new, empty MailcampaignEntity object.</summary>
		''' <returns>A new, empty MailcampaignEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New MailcampaignEntity()
		End Function

		''' <summary> Creates a new, empty MailcampaignEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty MailcampaignEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New MailcampaignEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty MailcampaignletterEntity objects.</summary>
	<Serializable()>
	Public Class MailcampaignletterEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("MailcampaignletterEntity", EntityType.MailcampaignletterEntity)
		End Sub

		''' <summary> Creates a new, empty MailcampaignletterEntity object.</summary>
		''' <returns>A new, empty MailcampaignletterEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New MailcampaignletterEntity()
		End Function

		''' <summary> Creates a new, empty MailcampaignletterEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty MailcampaignletterEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New MailcampaignletterEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty MarketingEntity objects.</summary>
	<Serializable()>
	Public Class MarketingEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("MarketingEntity", EntityType.MarketingEntity)
		End Sub

		''' <summary> Creates a new, empty MarketingEntity object.</summary>
		''' <returns>A new, empty MarketingEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New MarketingEntity()
		End Function

		''' <summary> Creates a new, empty MarketingEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty MarketingEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New MarketingEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty MaterialEntity objects.</summary>
	<Serializable()>
	Public Class MaterialEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("MaterialEntity", EntityType.MaterialEntity)
		End Sub

		''' <summary> Creates a new, empty MaterialEntity object.</summary>
		''' <returns>A new, empty MaterialEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New MaterialEntity()
		End Function

		''' <summary> Creates a new, empty MaterialEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty MaterialEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New MaterialEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty MaterialpictureEntity objects.</summary>
	<Serializable()>
	Public Class MaterialpictureEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("MaterialpictureEntity", EntityType.MaterialpictureEntity)
		End Sub

		''' <summary> Creates a new, empty MaterialpictureEntity object.</summary>
		''' <returns>A new, empty MaterialpictureEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New MaterialpictureEntity()
		End Function

		''' <summary> Creates a new, empty MaterialpictureEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty MaterialpictureEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New MaterialpictureEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty NoteBuyerScriptEntity objects.</summary>
	<Serializable()>
	Public Class NoteBuyerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("NoteBuyerScriptEntity", EntityType.NoteBuyerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty NoteBuyerScriptEntity object.</summary>
		''' <returns>A new, empty NoteBuyerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New NoteBuyerScriptEntity()
		End Function

		''' <summary> Creates a new, empty NoteBuyerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty NoteBuyerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New NoteBuyerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("NoteBuyerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty NoteEntity objects.</summary>
	<Serializable()>
	Public Class NoteEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("NoteEntity", EntityType.NoteEntity)
		End Sub

		''' <summary> Creates a new, empty NoteEntity object.</summary>
		''' <returns>A new, empty NoteEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New NoteEntity()
		End Function

		''' <summary> Creates a new, empty NoteEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty NoteEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New NoteEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty OfferEntity objects.</summary>
	<Serializable()>
	Public Class OfferEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("OfferEntity", EntityType.OfferEntity)
		End Sub

		''' <summary> Creates a new, empty OfferEntity object.</summary>
		''' <returns>A new, empty OfferEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New OfferEntity()
		End Function

		''' <summary> Creates a new, empty OfferEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty OfferEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New OfferEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("OfferEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty OffertemplateEntity objects.</summary>
	<Serializable()>
	Public Class OffertemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("OffertemplateEntity", EntityType.OffertemplateEntity)
		End Sub

		''' <summary> Creates a new, empty OffertemplateEntity object.</summary>
		''' <returns>A new, empty OffertemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New OffertemplateEntity()
		End Function

		''' <summary> Creates a new, empty OffertemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty OffertemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New OffertemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("OffertemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty OwnerFinanceBuyerScriptEntity objects.</summary>
	<Serializable()>
	Public Class OwnerFinanceBuyerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("OwnerFinanceBuyerScriptEntity", EntityType.OwnerFinanceBuyerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty OwnerFinanceBuyerScriptEntity object.</summary>
		''' <returns>A new, empty OwnerFinanceBuyerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New OwnerFinanceBuyerScriptEntity()
		End Function

		''' <summary> Creates a new, empty OwnerFinanceBuyerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty OwnerFinanceBuyerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New OwnerFinanceBuyerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("OwnerFinanceBuyerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PrivateLenderScriptEntity objects.</summary>
	<Serializable()>
	Public Class PrivateLenderScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PrivateLenderScriptEntity", EntityType.PrivateLenderScriptEntity)
		End Sub

		''' <summary> Creates a new, empty PrivateLenderScriptEntity object.</summary>
		''' <returns>A new, empty PrivateLenderScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PrivateLenderScriptEntity()
		End Function

		''' <summary> Creates a new, empty PrivateLenderScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PrivateLenderScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PrivateLenderScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PrivateLenderScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyChartEntity objects.</summary>
	<Serializable()>
	Public Class PropertyChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyChartEntity", EntityType.PropertyChartEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyChartEntity object.</summary>
		''' <returns>A new, empty PropertyChartEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyChartEntity()
		End Function

		''' <summary> Creates a new, empty PropertyChartEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyChartEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyChartEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertyChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyEntity objects.</summary>
	<Serializable()>
	Public Class PropertyEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyEntity", EntityType.PropertyEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyEntity object.</summary>
		''' <returns>A new, empty PropertyEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyEntity()
		End Function

		''' <summary> Creates a new, empty PropertyEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertyEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyReportEntity objects.</summary>
	<Serializable()>
	Public Class PropertyReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyReportEntity", EntityType.PropertyReportEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyReportEntity object.</summary>
		''' <returns>A new, empty PropertyReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyReportEntity()
		End Function

		''' <summary> Creates a new, empty PropertyReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertyReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertybuyerEntity objects.</summary>
	<Serializable()>
	Public Class PropertybuyerEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertybuyerEntity", EntityType.PropertybuyerEntity)
		End Sub

		''' <summary> Creates a new, empty PropertybuyerEntity object.</summary>
		''' <returns>A new, empty PropertybuyerEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertybuyerEntity()
		End Function

		''' <summary> Creates a new, empty PropertybuyerEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertybuyerEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertybuyerEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertycomparableEntity objects.</summary>
	<Serializable()>
	Public Class PropertycomparableEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertycomparableEntity", EntityType.PropertycomparableEntity)
		End Sub

		''' <summary> Creates a new, empty PropertycomparableEntity object.</summary>
		''' <returns>A new, empty PropertycomparableEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertycomparableEntity()
		End Function

		''' <summary> Creates a new, empty PropertycomparableEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertycomparableEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertycomparableEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertycostestimateEntity objects.</summary>
	<Serializable()>
	Public Class PropertycostestimateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertycostestimateEntity", EntityType.PropertycostestimateEntity)
		End Sub

		''' <summary> Creates a new, empty PropertycostestimateEntity object.</summary>
		''' <returns>A new, empty PropertycostestimateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertycostestimateEntity()
		End Function

		''' <summary> Creates a new, empty PropertycostestimateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertycostestimateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertycostestimateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertycostestimateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyleadEntity objects.</summary>
	<Serializable()>
	Public Class PropertyleadEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyleadEntity", EntityType.PropertyleadEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyleadEntity object.</summary>
		''' <returns>A new, empty PropertyleadEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyleadEntity()
		End Function

		''' <summary> Creates a new, empty PropertyleadEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyleadEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyleadEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertyleadEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyownerEntity objects.</summary>
	<Serializable()>
	Public Class PropertyownerEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyownerEntity", EntityType.PropertyownerEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyownerEntity object.</summary>
		''' <returns>A new, empty PropertyownerEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyownerEntity()
		End Function

		''' <summary> Creates a new, empty PropertyownerEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyownerEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyownerEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertypictureEntity objects.</summary>
	<Serializable()>
	Public Class PropertypictureEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertypictureEntity", EntityType.PropertypictureEntity)
		End Sub

		''' <summary> Creates a new, empty PropertypictureEntity object.</summary>
		''' <returns>A new, empty PropertypictureEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertypictureEntity()
		End Function

		''' <summary> Creates a new, empty PropertypictureEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertypictureEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertypictureEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyreminderEntity objects.</summary>
	<Serializable()>
	Public Class PropertyreminderEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyreminderEntity", EntityType.PropertyreminderEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyreminderEntity object.</summary>
		''' <returns>A new, empty PropertyreminderEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyreminderEntity()
		End Function

		''' <summary> Creates a new, empty PropertyreminderEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyreminderEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyreminderEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertyrepairestimateEntity objects.</summary>
	<Serializable()>
	Public Class PropertyrepairestimateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertyrepairestimateEntity", EntityType.PropertyrepairestimateEntity)
		End Sub

		''' <summary> Creates a new, empty PropertyrepairestimateEntity object.</summary>
		''' <returns>A new, empty PropertyrepairestimateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertyrepairestimateEntity()
		End Function

		''' <summary> Creates a new, empty PropertyrepairestimateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertyrepairestimateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertyrepairestimateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PropertyrepairestimateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PropertytrusteeEntity objects.</summary>
	<Serializable()>
	Public Class PropertytrusteeEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PropertytrusteeEntity", EntityType.PropertytrusteeEntity)
		End Sub

		''' <summary> Creates a new, empty PropertytrusteeEntity object.</summary>
		''' <returns>A new, empty PropertytrusteeEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PropertytrusteeEntity()
		End Function

		''' <summary> Creates a new, empty PropertytrusteeEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PropertytrusteeEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PropertytrusteeEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseofferEntity objects.</summary>
	<Serializable()>
	Public Class PurchaseofferEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PurchaseofferEntity", EntityType.PurchaseofferEntity)
		End Sub

		''' <summary> Creates a new, empty PurchaseofferEntity object.</summary>
		''' <returns>A new, empty PurchaseofferEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PurchaseofferEntity()
		End Function

		''' <summary> Creates a new, empty PurchaseofferEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PurchaseofferEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PurchaseofferEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PurchaseofferEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchasetemplateEntity objects.</summary>
	<Serializable()>
	Public Class PurchasetemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("PurchasetemplateEntity", EntityType.PurchasetemplateEntity)
		End Sub

		''' <summary> Creates a new, empty PurchasetemplateEntity object.</summary>
		''' <returns>A new, empty PurchasetemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New PurchasetemplateEntity()
		End Function

		''' <summary> Creates a new, empty PurchasetemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty PurchasetemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New PurchasetemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("PurchasetemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty RehabBuyerScriptEntity objects.</summary>
	<Serializable()>
	Public Class RehabBuyerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RehabBuyerScriptEntity", EntityType.RehabBuyerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty RehabBuyerScriptEntity object.</summary>
		''' <returns>A new, empty RehabBuyerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RehabBuyerScriptEntity()
		End Function

		''' <summary> Creates a new, empty RehabBuyerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RehabBuyerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RehabBuyerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("RehabBuyerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty RehabReportEntity objects.</summary>
	<Serializable()>
	Public Class RehabReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RehabReportEntity", EntityType.RehabReportEntity)
		End Sub

		''' <summary> Creates a new, empty RehabReportEntity object.</summary>
		''' <returns>A new, empty RehabReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RehabReportEntity()
		End Function

		''' <summary> Creates a new, empty RehabReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RehabReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RehabReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("RehabReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ReminderEntity objects.</summary>
	<Serializable()>
	Public Class ReminderEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ReminderEntity", EntityType.ReminderEntity)
		End Sub

		''' <summary> Creates a new, empty ReminderEntity object.</summary>
		''' <returns>A new, empty ReminderEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ReminderEntity()
		End Function

		''' <summary> Creates a new, empty ReminderEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ReminderEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ReminderEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty RepairEntity objects.</summary>
	<Serializable()>
	Public Class RepairEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RepairEntity", EntityType.RepairEntity)
		End Sub

		''' <summary> Creates a new, empty RepairEntity object.</summary>
		''' <returns>A new, empty RepairEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RepairEntity()
		End Function

		''' <summary> Creates a new, empty RepairEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RepairEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RepairEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty RepairbidEntity objects.</summary>
	<Serializable()>
	Public Class RepairbidEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RepairbidEntity", EntityType.RepairbidEntity)
		End Sub

		''' <summary> Creates a new, empty RepairbidEntity object.</summary>
		''' <returns>A new, empty RepairbidEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RepairbidEntity()
		End Function

		''' <summary> Creates a new, empty RepairbidEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RepairbidEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RepairbidEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty RepairmaterialEntity objects.</summary>
	<Serializable()>
	Public Class RepairmaterialEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RepairmaterialEntity", EntityType.RepairmaterialEntity)
		End Sub

		''' <summary> Creates a new, empty RepairmaterialEntity object.</summary>
		''' <returns>A new, empty RepairmaterialEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RepairmaterialEntity()
		End Function

		''' <summary> Creates a new, empty RepairmaterialEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RepairmaterialEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RepairmaterialEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ReportEntity objects.</summary>
	<Serializable()>
	Public Class ReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ReportEntity", EntityType.ReportEntity)
		End Sub

		''' <summary> Creates a new, empty ReportEntity object.</summary>
		''' <returns>A new, empty ReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ReportEntity()
		End Function

		''' <summary> Creates a new, empty ReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ResidenceEntity objects.</summary>
	<Serializable()>
	Public Class ResidenceEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ResidenceEntity", EntityType.ResidenceEntity)
		End Sub

		''' <summary> Creates a new, empty ResidenceEntity object.</summary>
		''' <returns>A new, empty ResidenceEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ResidenceEntity()
		End Function

		''' <summary> Creates a new, empty ResidenceEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ResidenceEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ResidenceEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty RetailBuyerScriptEntity objects.</summary>
	<Serializable()>
	Public Class RetailBuyerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("RetailBuyerScriptEntity", EntityType.RetailBuyerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty RetailBuyerScriptEntity object.</summary>
		''' <returns>A new, empty RetailBuyerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New RetailBuyerScriptEntity()
		End Function

		''' <summary> Creates a new, empty RetailBuyerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty RetailBuyerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New RetailBuyerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("RetailBuyerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ScriptEntity objects.</summary>
	<Serializable()>
	Public Class ScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ScriptEntity", EntityType.ScriptEntity)
		End Sub

		''' <summary> Creates a new, empty ScriptEntity object.</summary>
		''' <returns>A new, empty ScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ScriptEntity()
		End Function

		''' <summary> Creates a new, empty ScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SelectiontypeEntity objects.</summary>
	<Serializable()>
	Public Class SelectiontypeEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SelectiontypeEntity", EntityType.SelectiontypeEntity)
		End Sub

		''' <summary> Creates a new, empty SelectiontypeEntity object.</summary>
		''' <returns>A new, empty SelectiontypeEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SelectiontypeEntity()
		End Function

		''' <summary> Creates a new, empty SelectiontypeEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SelectiontypeEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SelectiontypeEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty SellerChartEntity objects.</summary>
	<Serializable()>
	Public Class SellerChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SellerChartEntity", EntityType.SellerChartEntity)
		End Sub

		''' <summary> Creates a new, empty SellerChartEntity object.</summary>
		''' <returns>A new, empty SellerChartEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SellerChartEntity()
		End Function

		''' <summary> Creates a new, empty SellerChartEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SellerChartEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SellerChartEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SellerChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SellerEntity objects.</summary>
	<Serializable()>
	Public Class SellerEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SellerEntity", EntityType.SellerEntity)
		End Sub

		''' <summary> Creates a new, empty SellerEntity object.</summary>
		''' <returns>A new, empty SellerEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SellerEntity()
		End Function

		''' <summary> Creates a new, empty SellerEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SellerEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SellerEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SellerEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SellerReportEntity objects.</summary>
	<Serializable()>
	Public Class SellerReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SellerReportEntity", EntityType.SellerReportEntity)
		End Sub

		''' <summary> Creates a new, empty SellerReportEntity object.</summary>
		''' <returns>A new, empty SellerReportEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SellerReportEntity()
		End Function

		''' <summary> Creates a new, empty SellerReportEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SellerReportEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SellerReportEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SellerReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SellerScriptEntity objects.</summary>
	<Serializable()>
	Public Class SellerScriptEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SellerScriptEntity", EntityType.SellerScriptEntity)
		End Sub

		''' <summary> Creates a new, empty SellerScriptEntity object.</summary>
		''' <returns>A new, empty SellerScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SellerScriptEntity()
		End Function

		''' <summary> Creates a new, empty SellerScriptEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SellerScriptEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SellerScriptEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SellerScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SellingtemplateEntity objects.</summary>
	<Serializable()>
	Public Class SellingtemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SellingtemplateEntity", EntityType.SellingtemplateEntity)
		End Sub

		''' <summary> Creates a new, empty SellingtemplateEntity object.</summary>
		''' <returns>A new, empty SellingtemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SellingtemplateEntity()
		End Function

		''' <summary> Creates a new, empty SellingtemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SellingtemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SellingtemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SellingtemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty ShortsalecomparableEntity objects.</summary>
	<Serializable()>
	Public Class ShortsalecomparableEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ShortsalecomparableEntity", EntityType.ShortsalecomparableEntity)
		End Sub

		''' <summary> Creates a new, empty ShortsalecomparableEntity object.</summary>
		''' <returns>A new, empty ShortsalecomparableEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ShortsalecomparableEntity()
		End Function

		''' <summary> Creates a new, empty ShortsalecomparableEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ShortsalecomparableEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ShortsalecomparableEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ShortsaleformEntity objects.</summary>
	<Serializable()>
	Public Class ShortsaleformEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ShortsaleformEntity", EntityType.ShortsaleformEntity)
		End Sub

		''' <summary> Creates a new, empty ShortsaleformEntity object.</summary>
		''' <returns>A new, empty ShortsaleformEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ShortsaleformEntity()
		End Function

		''' <summary> Creates a new, empty ShortsaleformEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ShortsaleformEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ShortsaleformEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ShortsalerequirementEntity objects.</summary>
	<Serializable()>
	Public Class ShortsalerequirementEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ShortsalerequirementEntity", EntityType.ShortsalerequirementEntity)
		End Sub

		''' <summary> Creates a new, empty ShortsalerequirementEntity object.</summary>
		''' <returns>A new, empty ShortsalerequirementEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ShortsalerequirementEntity()
		End Function

		''' <summary> Creates a new, empty ShortsalerequirementEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ShortsalerequirementEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ShortsalerequirementEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty ShortsaletemplateEntity objects.</summary>
	<Serializable()>
	Public Class ShortsaletemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("ShortsaletemplateEntity", EntityType.ShortsaletemplateEntity)
		End Sub

		''' <summary> Creates a new, empty ShortsaletemplateEntity object.</summary>
		''' <returns>A new, empty ShortsaletemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New ShortsaletemplateEntity()
		End Function

		''' <summary> Creates a new, empty ShortsaletemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty ShortsaletemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New ShortsaletemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ShortsaletemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SupplierEntity objects.</summary>
	<Serializable()>
	Public Class SupplierEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SupplierEntity", EntityType.SupplierEntity)
		End Sub

		''' <summary> Creates a new, empty SupplierEntity object.</summary>
		''' <returns>A new, empty SupplierEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SupplierEntity()
		End Function

		''' <summary> Creates a new, empty SupplierEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SupplierEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SupplierEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("SupplierEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty SuppliermaterialEntity objects.</summary>
	<Serializable()>
	Public Class SuppliermaterialEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("SuppliermaterialEntity", EntityType.SuppliermaterialEntity)
		End Sub

		''' <summary> Creates a new, empty SuppliermaterialEntity object.</summary>
		''' <returns>A new, empty SuppliermaterialEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New SuppliermaterialEntity()
		End Function

		''' <summary> Creates a new, empty SuppliermaterialEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty SuppliermaterialEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New SuppliermaterialEntity(fields)
		End Function
	End Class

	''' <summary>Factory to create new, empty TeamEntity objects.</summary>
	<Serializable()>
	Public Class TeamEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("TeamEntity", EntityType.TeamEntity)
		End Sub

		''' <summary> Creates a new, empty TeamEntity object.</summary>
		''' <returns>A new, empty TeamEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New TeamEntity()
		End Function

		''' <summary> Creates a new, empty TeamEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty TeamEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New TeamEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("TeamEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

	''' <summary>Factory to create new, empty TemplateEntity objects.</summary>
	<Serializable()>
	Public Class TemplateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary>ctor</summary>
		Public Sub New()
			MyBase.New("TemplateEntity", EntityType.TemplateEntity)
		End Sub

		''' <summary> Creates a new, empty TemplateEntity object.</summary>
		''' <returns>A new, empty TemplateEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return New TemplateEntity()
		End Function

		''' <summary> Creates a new, empty TemplateEntity object, using the passed in EntityFields object</summary>
		''' <returns>A new, empty TemplateEntity object.</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Return New TemplateEntity(fields)
		End Function

		''' <summary> Creates new Hierarchy Fields object</summary>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("TemplateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class

End Namespace
