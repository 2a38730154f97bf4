' Registers, once per process, the entity inheritance hierarchies that LLBLGen Pro needs to build
' and fetch subtypes, and hands them out through a single shared provider. The outer class exposes
' the provider: a shared constructor creates one InheritanceInfoProviderCore, and GetInstance
' returns that same object on every call. The core class lists each entity with its supertype and
' factory, then builds the hierarchy store. It also resolves entity names to field sets by
' delegating to EntityFieldsFactory.
Option Strict Off
Option Explicit On

Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
    
Namespace HelperClasses
    ''' <summary>
    ''' Singleton implementation of the InheritanceInfoProvider. This class is thread-safe.
    ''' </summary>
    Public NotInheritable Class InheritanceInfoProviderSingleton
        ''' <summary>
        ''' The one provider returned to every caller. It is assigned only in the shared
        ''' constructor, and ReadOnly keeps it from being replaced later.
        ''' </summary>
        Private Shared ReadOnly _providerInstance As IInheritanceInfoProvider
        
        ''' <summary>
        ''' Private so that no code outside this class can create an instance. The class is used
        ''' only through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The CLR runs a type initializer once, before the first shared member is used, and blocks
        ''' other threads until it finishes. That is what makes the lazy creation thread-safe
        ''' without a lock.
        ''' </summary>
        Shared Sub New() 
            _providerInstance = New InheritanceInfoProviderCore()
        End Sub
        
        ''' <summary>Gets the singleton instance of the InheritanceInfoProviderCore</summary>
        ''' <returns>Instance of the InheritanceInfoProvider.</returns>
        Public Shared Function GetInstance() As IInheritanceInfoProvider
            ' Every call returns the same instance, so all callers share one hierarchy store.
            return _providerInstance
        End Function
    End Class
    
    ''' <summary>
    ''' InheritanceInfoProvider singleton implementation which returns the inheritance hierarchies used in the project.
    ''' </summary>
    Friend Class InheritanceInfoProviderCore 
        Inherits InheritanceInfoProviderBase
    
        ''' <summary>
        ''' All registration happens in the constructor, so the provider is complete before
        ''' GetInstance can hand it to anyone.
        ''' </summary>
        Friend Sub New()
            Init()
        End Sub
        
        ''' <summary>
        ''' Two overload shapes are used here. Entries with a Relations object list their supertype
        ''' and a trailing integer or integer array. Entries without one pass a factory followed by
        ''' two values, and the first of those values is shared by all entities with a common root.
        ''' </summary>
        Private Sub Init()
            ' Entries are in alphabetical order, so subtypes such as AgentEntity name
            ' ContactEntity before ContactEntity itself is added.
            Me.AddEntityInfo("AgentEntity", "ContactEntity", new AgentRelations(), new AgentEntityFactory(), 0)
            ' Estimate entities all pass 9 followed by a value unique within that root: the root
            ' has 0, and subtypes have 1 to 4.
            Me.AddEntityInfo("AreacostestimateEntity", "EstimateEntity", new AreacostestimateEntityFactory(), 9, 2)
            Me.AddEntityInfo("ArearepairestimateEntity", "EstimateEntity", new ArearepairestimateEntityFactory(), 9, 1)
            Me.AddEntityInfo("BirdogEntity", "ContactEntity", new BirdogRelations(), new BirdogEntityFactory(), 0)
            Me.AddEntityInfo("BuyerEntity", "ContactEntity", new BuyerRelations(), new BuyerEntityFactory(), 0)
            ' The Chart, Report and Template roots pass their last value as a string, while the
            ' Script, Estimate and Offer roots pass an integer. Chart, Report and Template also
            ' all share 8. Within each of these roots the strings stay distinct, for example "0"
            ' to "5" for charts.
            Me.AddEntityInfo("BuyerChartEntity", "ChartEntity", new BuyerChartEntityFactory(), 8, "3")
            Me.AddEntityInfo("BuyercriteriaEntity", "PropertyEntity", new BuyercriteriaRelations(), new BuyercriteriaEntityFactory(), 1)
            Me.AddEntityInfo("BuyerofferEntity", "OfferEntity", new BuyerofferEntityFactory(), 23, 2)
            Me.AddEntityInfo("BuyerReportEntity", "ReportEntity", new BuyerReportEntityFactory(), 8, "4")
            ' String.Empty as the supertype marks a hierarchy root.
            Me.AddEntityInfo("ChartEntity", String.Empty, new ChartEntityFactory(), 8, "0")
            Me.AddEntityInfo("ComparableChartEntity", "ChartEntity", new ComparableChartEntityFactory(), 8, "5")
            Me.AddEntityInfo("ComparablepropertyEntity", "PropertyEntity", new ComparablepropertyRelations(), new ComparablepropertyEntityFactory(), 0)
            Me.AddEntityInfo("ComparableReportEntity", "ReportEntity", new ComparableReportEntityFactory(), 8, "6")
            ' Roots registered with Relations pass an empty integer array, whereas their subtypes
            ' pass a single 0 or 1.
            Me.AddEntityInfo("ContactEntity", String.Empty, new ContactRelations(), new ContactEntityFactory(), New Integer() {})
            Me.AddEntityInfo("ContractorEntity", "ContactEntity", new ContractorRelations(), new ContractorEntityFactory(), 0)
            Me.AddEntityInfo("DoorknockerEntity", "ContactEntity", new DoorknockerRelations(), new DoorknockerEntityFactory(), 0)
            Me.AddEntityInfo("EnvelopeEntity", "TemplateEntity", new EnvelopeEntityFactory(), 8, "6")
            Me.AddEntityInfo("EstimateEntity", String.Empty, new EstimateEntityFactory(), 9, 0)
            ' FileEntity is registered as a root, but no entry here names it as a supertype.
            Me.AddEntityInfo("FileEntity", String.Empty, new FileRelations(), new FileEntityFactory(), New Integer() {})
            Me.AddEntityInfo("HardMoneyScriptEntity", "ScriptEntity", new HardMoneyScriptEntityFactory(), 7, 8)
            Me.AddEntityInfo("LandlordBuyerScriptEntity", "ScriptEntity", new LandlordBuyerScriptEntityFactory(), 7, 7)
            Me.AddEntityInfo("LenderEntity", "ContactEntity", new LenderRelations(), new LenderEntityFactory(), 0)
            Me.AddEntityInfo("LenderChartEntity", "ChartEntity", new LenderChartEntityFactory(), 8, "4")
            Me.AddEntityInfo("LenderReportEntity", "ReportEntity", new LenderReportEntityFactory(), 8, "5")
            Me.AddEntityInfo("LettertemplateEntity", "TemplateEntity", new LettertemplateEntityFactory(), 8, "5")
            Me.AddEntityInfo("NoteBuyerScriptEntity", "ScriptEntity", new NoteBuyerScriptEntityFactory(), 7, 5)
            Me.AddEntityInfo("OfferEntity", String.Empty, new OfferEntityFactory(), 23, 0)
            Me.AddEntityInfo("OffertemplateEntity", "TemplateEntity", new OffertemplateEntityFactory(), 8, "4")
            Me.AddEntityInfo("OwnerFinanceBuyerScriptEntity", "ScriptEntity", new OwnerFinanceBuyerScriptEntityFactory(), 7, 6)
            Me.AddEntityInfo("PrivateLenderScriptEntity", "ScriptEntity", new PrivateLenderScriptEntityFactory(), 7, 4)
            Me.AddEntityInfo("PropertyEntity", String.Empty, new PropertyRelations(), new PropertyEntityFactory(), New Integer() {})
            Me.AddEntityInfo("PropertyChartEntity", "ChartEntity", new PropertyChartEntityFactory(), 8, "1")
            Me.AddEntityInfo("PropertycostestimateEntity", "EstimateEntity", new PropertycostestimateEntityFactory(), 9, 4)
            Me.AddEntityInfo("PropertyleadEntity", "PropertyEntity", new PropertyleadRelations(), new PropertyleadEntityFactory(), 0)
            Me.AddEntityInfo("PropertyrepairestimateEntity", "EstimateEntity", new PropertyrepairestimateEntityFactory(), 9, 3)
            Me.AddEntityInfo("PropertyReportEntity", "ReportEntity", new PropertyReportEntityFactory(), 8, "2")
            Me.AddEntityInfo("PurchaseofferEntity", "OfferEntity", new PurchaseofferEntityFactory(), 23, 1)
            Me.AddEntityInfo("PurchasetemplateEntity", "TemplateEntity", new PurchasetemplateEntityFactory(), 8, "1")
            Me.AddEntityInfo("RehabBuyerScriptEntity", "ScriptEntity", new RehabBuyerScriptEntityFactory(), 7, 3)
            Me.AddEntityInfo("RehabReportEntity", "ReportEntity", new RehabReportEntityFactory(), 8, "3")
            Me.AddEntityInfo("ReportEntity", String.Empty, new ReportEntityFactory(), 8, "0")
            Me.AddEntityInfo("RetailBuyerScriptEntity", "ScriptEntity", new RetailBuyerScriptEntityFactory(), 7, 2)
            ' The Script root uses 7 with value 0, and its nine subtypes use 1 to 9 without
            ' repeats.
            Me.AddEntityInfo("ScriptEntity", String.Empty, new ScriptEntityFactory(), 7, 0)
            Me.AddEntityInfo("SellerEntity", "ContactEntity", new SellerRelations(), new SellerEntityFactory(), 0)
            Me.AddEntityInfo("SellerChartEntity", "ChartEntity", new SellerChartEntityFactory(), 8, "2")
            Me.AddEntityInfo("SellerReportEntity", "ReportEntity", new SellerReportEntityFactory(), 8, "1")
            Me.AddEntityInfo("SellerScriptEntity", "ScriptEntity", new SellerScriptEntityFactory(), 7, 1)
            Me.AddEntityInfo("SellingtemplateEntity", "TemplateEntity", new SellingtemplateEntityFactory(), 8, "2")
            Me.AddEntityInfo("ShortsaletemplateEntity", "TemplateEntity", new ShortsaletemplateEntityFactory(), 8, "3")
            ' SupplierEntity passes 1 where most other ContactEntity subtypes pass 0. The only
            ' other entry that passes 1 is BuyercriteriaEntity under PropertyEntity.
            Me.AddEntityInfo("SupplierEntity", "ContactEntity", new SupplierRelations(), new SupplierEntityFactory(), 1)
            Me.AddEntityInfo("TeamEntity", "ContactEntity", new TeamRelations(), new TeamEntityFactory(), 0)
            Me.AddEntityInfo("TemplateEntity", String.Empty, new TemplateEntityFactory(), 8, "0")
            Me.AddEntityInfo("TrusteeEntity", "ContactEntity", new TrusteeRelations(), new TrusteeEntityFactory(), 0)
            Me.AddEntityInfo("WorkEquityScriptEntity", "ScriptEntity", new WorkEquityScriptEntityFactory(), 7, 9)
   
            ' This call must come after every AddEntityInfo. Subtypes were added before the
            ' supertypes they name, so the hierarchy is assembled only here, from the full set of
            ' entries.
            Me.BuildHierarchyInfoStore()
        End Sub
        
        ''' <summary>
        ''' Answers field requests for any entity name by passing that name to
        ''' EntityFieldsFactory.CreateFields and returning its field array unchanged.
        ''' </summary>
        Public Overrides Function GetEntityFields(ByVal entityName As String) As IEntityFieldCore()
            return EntityFieldsFactory.CreateFields(entityName)
        End Function
    End Class
End Namespace
