Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses
	''' <summary>Singleton implementation of the EntityFieldsFactory. This class will return empty EntityFields objects based on the type given</summary>
	Public Class EntityFieldsFactory

#Region "Class Member Declarations"
		''' <summary>
		''' Private so no instance can be created. Every member is Shared and is called through the
		''' class name.
		''' </summary>
		Private Sub New()
			' Runs only the Object constructor. The class declares no fields, so there is no
			' instance state to set up, and the private constructor alone stops code outside the
			' class from writing New EntityFieldsFactory().
			MyBase.New()
		End Sub
#End Region

		''' <summary>Creates a new, empty EntityFields object for the entity of type passed in.</summary>
		''' <param name="relatedEntityType">Type of the entity.</param>
		''' <returns>A filled entityfields object for the entity requested.</returns>
		Public Shared Function CreateEntityFieldsObject(ByVal relatedEntityType As EntityType) As IEntityFields2
			' Stays Nothing when relatedEntityType matches none of the Cases below, because this
			' Select has no Case Else. An EntityType value cast from an integer outside the enum
			' gives the caller Nothing.
			Dim toReturn As IEntityFields2 = Nothing
			' Both providers are fetched once per call, before the Select, and are shared by
			' whichever branch runs. Every lookup below receives the inheritance provider together
			' with the entity name.
			Dim inheritanceInfoProvider As IInheritanceInfoProvider = HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
			' Neither provider result is tested for Nothing. Every matched Case calls
			' fieldInfoProvider directly and passes inheritanceInfoProvider along, so each branch
			' relies on both GetInstance calls returning an object.
			Dim fieldInfoProvider As IFieldInfoProvider = HelperClasses.FieldInfoProviderSingleton.GetInstance()
			
			' Each Case passes a string identical to its EntityType member name, and the provider
			' looks the fields up by that string. A new EntityType member needs its own Case here
			' with the exact entity name; without one, this method returns Nothing for it.
			Select Case relatedEntityType
				' Select Case tests its Cases from top to bottom and stops at the first match.
				' Each EntityType member appears in exactly one Case here, so reordering the Cases
				' would not change any result; they follow alphabetical order without regard to
				' letter case.
				Case EntityType.ActivationEntity
					' Example: EntityType.ActivationEntity lands here and requests
					' "ActivationEntity". CreateFields has no Case for that name, so this method
					' returns a fields object for the type while CreateFields("ActivationEntity")
					' returns Nothing.
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ActivationEntity")
				Case EntityType.AgentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "AgentEntity")
				' AppinfoEntity, and AreaEntity just below, are likewise resolved only by this
				' method; CreateFields sends both names to its Case Else.
				Case EntityType.AppinfoEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "AppinfoEntity")
				Case EntityType.AreaEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "AreaEntity")
				' Both estimate types here also have a Case in CreateFields. For the same name, a
				' caller gets an IEntityFields2 container from this method or an IEntityFieldCore
				' array from that one.
				Case EntityType.AreacostestimateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "AreacostestimateEntity")
				Case EntityType.ArearepairestimateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ArearepairestimateEntity")
				Case EntityType.BirdogEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BirdogEntity")
				' BuyerEntity is the first of six Buyer-prefixed types in this Select. Of the six,
				' only BuyerareaEntity has no Case in CreateFields.
				Case EntityType.BuyerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyerEntity")
				Case EntityType.BuyerareaEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyerareaEntity")
				' Each literal copies the enum member's spelling exactly, capitals included:
				' "BuyerChartEntity" has a capital C, while the next entry, "BuyercriteriaEntity",
				' uses lower case.
				Case EntityType.BuyerChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyerChartEntity")
				Case EntityType.BuyercriteriaEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyercriteriaEntity")
				Case EntityType.BuyerofferEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyerofferEntity")
				Case EntityType.BuyerReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "BuyerReportEntity")
				' CalllogEntity is resolved only here; a name-based lookup through CreateFields
				' returns Nothing for it.
				Case EntityType.CalllogEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "CalllogEntity")
				Case EntityType.ChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ChartEntity")
				Case EntityType.ComparableChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ComparableChartEntity")
				Case EntityType.ComparablepropertyEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ComparablepropertyEntity")
				Case EntityType.ComparableReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ComparableReportEntity")
				' ContactEntity resolves in both methods. The adjacent ContactlocationsEntity and
				' ContactreminderEntity resolve only here.
				Case EntityType.ContactEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ContactEntity")
				Case EntityType.ContactlocationsEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ContactlocationsEntity")
				Case EntityType.ContactreminderEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ContactreminderEntity")
				Case EntityType.ContractorEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ContractorEntity")
				' DocumentEntity, DoorknockerscheduleEntity, EmailaccountEntity and
				' EmploymentEntity all have Cases here and none in CreateFields.
				' DoorknockerEntity, between them, is handled by both methods.
				Case EntityType.DocumentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "DocumentEntity")
				Case EntityType.DoorknockerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "DoorknockerEntity")
				Case EntityType.DoorknockerscheduleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "DoorknockerscheduleEntity")
				Case EntityType.EmailaccountEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "EmailaccountEntity")
				Case EntityType.EmploymentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "EmploymentEntity")
				Case EntityType.EnvelopeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "EnvelopeEntity")
				Case EntityType.EstimateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "EstimateEntity")
				Case EntityType.FileEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "FileEntity")
				' HardMoneyScriptEntity is one of ten Script-suffixed types: HardMoney,
				' LandlordBuyer, NoteBuyer, OwnerFinanceBuyer, PrivateLender, RehabBuyer,
				' RetailBuyer, Seller, WorkEquity and ScriptEntity itself. Each of the ten also
				' has a Case in CreateFields.
				Case EntityType.HardMoneyScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "HardMoneyScriptEntity")
				' InvestmentEntity, and LayoutEntity below it, exist only in this Select.
				Case EntityType.InvestmentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "InvestmentEntity")
				Case EntityType.LandlordBuyerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LandlordBuyerScriptEntity")
				Case EntityType.LayoutEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LayoutEntity")
				Case EntityType.LenderEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LenderEntity")
				Case EntityType.LenderChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LenderChartEntity")
				Case EntityType.LenderReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LenderReportEntity")
				' Of the four Letter-prefixed types, LettercampaignEntity, LetterrecipientEntity
				' and LetterscheduleEntity resolve only here; LettertemplateEntity resolves in
				' both methods.
				Case EntityType.LettercampaignEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LettercampaignEntity")
				Case EntityType.LetterrecipientEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LetterrecipientEntity")
				Case EntityType.LetterscheduleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LetterscheduleEntity")
				Case EntityType.LettertemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LettertemplateEntity")
				' The run from LienEntity through NoteEntity (Lien, Loandocument, Loanpacket,
				' Mailcampaign, Mailcampaignletter, Marketing, Material, Materialpicture, Note)
				' has no counterpart in CreateFields. NoteBuyerScriptEntity, which follows it,
				' does.
				Case EntityType.LienEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LienEntity")
				Case EntityType.LoandocumentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LoandocumentEntity")
				Case EntityType.LoanpacketEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "LoanpacketEntity")
				Case EntityType.MailcampaignEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "MailcampaignEntity")
				Case EntityType.MailcampaignletterEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "MailcampaignletterEntity")
				Case EntityType.MarketingEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "MarketingEntity")
				Case EntityType.MaterialEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "MaterialEntity")
				Case EntityType.MaterialpictureEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "MaterialpictureEntity")
				Case EntityType.NoteEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "NoteEntity")
				Case EntityType.NoteBuyerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "NoteBuyerScriptEntity")
				Case EntityType.OfferEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "OfferEntity")
				Case EntityType.OffertemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "OffertemplateEntity")
				Case EntityType.OwnerFinanceBuyerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "OwnerFinanceBuyerScriptEntity")
				Case EntityType.PrivateLenderScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PrivateLenderScriptEntity")
				' PropertyEntity begins the largest group: twelve Property-prefixed types.
				' CreateFields handles six of them (Property, PropertyChart, Propertycostestimate,
				' Propertylead, Propertyrepairestimate, PropertyReport). The other six
				' (Propertybuyer, Propertycomparable, Propertyowner, Propertypicture,
				' Propertyreminder, Propertytrustee) resolve only here.
				Case EntityType.PropertyEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyEntity")
				Case EntityType.PropertybuyerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertybuyerEntity")
				Case EntityType.PropertyChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyChartEntity")
				Case EntityType.PropertycomparableEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertycomparableEntity")
				Case EntityType.PropertycostestimateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertycostestimateEntity")
				Case EntityType.PropertyleadEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyleadEntity")
				Case EntityType.PropertyownerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyownerEntity")
				Case EntityType.PropertypictureEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertypictureEntity")
				Case EntityType.PropertyreminderEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyreminderEntity")
				Case EntityType.PropertyrepairestimateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyrepairestimateEntity")
				Case EntityType.PropertyReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertyReportEntity")
				Case EntityType.PropertytrusteeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PropertytrusteeEntity")
				' PurchaseofferEntity and PurchasetemplateEntity both resolve in either method.
				Case EntityType.PurchaseofferEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PurchaseofferEntity")
				Case EntityType.PurchasetemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "PurchasetemplateEntity")
				Case EntityType.RehabBuyerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RehabBuyerScriptEntity")
				Case EntityType.RehabReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RehabReportEntity")
				' ReminderEntity, RepairEntity, RepairbidEntity, RepairmaterialEntity and
				' ResidenceEntity are handled only by this method. ReportEntity, between them, is
				' handled by both.
				Case EntityType.ReminderEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ReminderEntity")
				Case EntityType.RepairEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RepairEntity")
				Case EntityType.RepairbidEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RepairbidEntity")
				Case EntityType.RepairmaterialEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RepairmaterialEntity")
				' ReportEntity and each of the six prefixed Report types (Buyer, Comparable,
				' Lender, Property, Rehab, Seller) have Cases in both methods.
				Case EntityType.ReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ReportEntity")
				Case EntityType.ResidenceEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ResidenceEntity")
				Case EntityType.RetailBuyerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "RetailBuyerScriptEntity")
				Case EntityType.ScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ScriptEntity")
				' SelectiontypeEntity resolves only here.
				Case EntityType.SelectiontypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SelectiontypeEntity")
				Case EntityType.SellerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SellerEntity")
				Case EntityType.SellerChartEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SellerChartEntity")
				Case EntityType.SellerReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SellerReportEntity")
				Case EntityType.SellerScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SellerScriptEntity")
				Case EntityType.SellingtemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SellingtemplateEntity")
				' Of the four Shortsale-prefixed types, comparable, form and requirement resolve
				' only here; ShortsaletemplateEntity resolves in both methods.
				Case EntityType.ShortsalecomparableEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ShortsalecomparableEntity")
				Case EntityType.ShortsaleformEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ShortsaleformEntity")
				Case EntityType.ShortsalerequirementEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ShortsalerequirementEntity")
				Case EntityType.ShortsaletemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "ShortsaletemplateEntity")
				Case EntityType.SupplierEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SupplierEntity")
				' SuppliermaterialEntity has no Case in CreateFields, although SupplierEntity,
				' just above, does.
				Case EntityType.SuppliermaterialEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "SuppliermaterialEntity")
				Case EntityType.TeamEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "TeamEntity")
				Case EntityType.TemplateEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "TemplateEntity")
				Case EntityType.TrusteeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "TrusteeEntity")
				' UserEntity and UserpermissionEntity resolve only through this method, so
				' CreateFields("UserEntity") yields Nothing even though EntityType.UserEntity
				' yields fields here.
				Case EntityType.UserEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "UserEntity")
				Case EntityType.UserpermissionEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "UserpermissionEntity")
				' This is the last of 97 Cases. An EntityType value past it leaves the Select at
				' End Select with toReturn still Nothing.
				Case EntityType.WorkEquityScriptEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, "WorkEquityScriptEntity")
			End Select
			' A Nothing result from an unmatched type reaches the caller unchanged; no exception
			' is raised here.
			Return toReturn
		End Function
	
		''' <summary>Creates fresh EntityFieldCore objects.</summary>
		Friend Shared Function CreateFields(ByVal entityName As String) As IEntityFieldCore()
			' Fetched before the Select even though the Case Else path never uses it.
			Dim fieldInfoProvider As IFieldInfoProvider = HelperClasses.FieldInfoProviderSingleton.GetInstance()
			' Friend limits callers to this assembly. The result is an array of IEntityFieldCore
			' rather than the IEntityFields2 container that CreateEntityFieldsObject builds, so
			' the same name yields a different shape from each method.
			Dim toReturn() As IEntityFieldCore = Nothing

			' This string match follows the project's Option Compare setting. Under the default
			' Binary it is case-sensitive, so "agententity" falls to Case Else. A Nothing name
			' compares as an empty string and also falls through.
			Select Case entityName
				' Only some of the types handled by CreateEntityFieldsObject are listed here.
				' Names such as "ActivationEntity", "AppinfoEntity" or "UserEntity" have no Case
				' and return Nothing. Unlike CreateEntityFieldsObject, these lookups pass only the
				' name and no inheritance provider.
				Case "AgentEntity"
					' Example: CreateFields("AgentEntity") matches here and forwards the same
					' literal. "Agent", or "AgentEntity " with a trailing space, matches nothing
					' and returns Nothing.
					toReturn = fieldInfoProvider.GetEntityFieldsArray("AgentEntity")
				Case "AreacostestimateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("AreacostestimateEntity")
				Case "ArearepairestimateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ArearepairestimateEntity")
				Case "BirdogEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BirdogEntity")
				' "BuyerEntity" hits this Case. "BuyerareaEntity" is a valid EntityType member
				' name, but it has no Case here and goes to Case Else.
				Case "BuyerEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BuyerEntity")
				Case "BuyerChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BuyerChartEntity")
				Case "BuyercriteriaEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BuyercriteriaEntity")
				Case "BuyerofferEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BuyerofferEntity")
				Case "BuyerReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("BuyerReportEntity")
				Case "ChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ChartEntity")
				Case "ComparableChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ComparableChartEntity")
				Case "ComparablepropertyEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ComparablepropertyEntity")
				Case "ComparableReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ComparableReportEntity")
				' After ContactEntity the list goes straight to ContractorEntity, so
				' "ContactlocationsEntity" and "ContactreminderEntity" end in Case Else.
				Case "ContactEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ContactEntity")
				Case "ContractorEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ContractorEntity")
				Case "DoorknockerEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("DoorknockerEntity")
				Case "EnvelopeEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("EnvelopeEntity")
				Case "EstimateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("EstimateEntity")
				Case "FileEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("FileEntity")
				Case "HardMoneyScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("HardMoneyScriptEntity")
				Case "LandlordBuyerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("LandlordBuyerScriptEntity")
				' The three Lender-prefixed names here (Lender, LenderChart, LenderReport) match
				' the three Lender types in CreateEntityFieldsObject one for one.
				Case "LenderEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("LenderEntity")
				Case "LenderChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("LenderChartEntity")
				Case "LenderReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("LenderReportEntity")
				' LettertemplateEntity is the only Letter-prefixed name accepted here; the other
				' three Letter names return Nothing.
				Case "LettertemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("LettertemplateEntity")
				Case "NoteBuyerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("NoteBuyerScriptEntity")
				Case "OfferEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("OfferEntity")
				Case "OffertemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("OffertemplateEntity")
				Case "OwnerFinanceBuyerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("OwnerFinanceBuyerScriptEntity")
				Case "PrivateLenderScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PrivateLenderScriptEntity")
				' Each Case matches a whole string, not a prefix. "PropertyownerEntity" or
				' "PropertypictureEntity" do not match this Case and reach Case Else.
				Case "PropertyEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertyEntity")
				Case "PropertyChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertyChartEntity")
				Case "PropertycostestimateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertycostestimateEntity")
				Case "PropertyleadEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertyleadEntity")
				Case "PropertyrepairestimateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertyrepairestimateEntity")
				Case "PropertyReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PropertyReportEntity")
				Case "PurchaseofferEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PurchaseofferEntity")
				Case "PurchasetemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("PurchasetemplateEntity")
				Case "RehabBuyerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("RehabBuyerScriptEntity")
				Case "RehabReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("RehabReportEntity")
				' "ReportEntity" needs an exact match, so a longer name such as
				' "SellerReportEntity" has its own Case below and never lands here.
				Case "ReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ReportEntity")
				Case "RetailBuyerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("RetailBuyerScriptEntity")
				Case "ScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ScriptEntity")
				Case "SellerEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SellerEntity")
				Case "SellerChartEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SellerChartEntity")
				Case "SellerReportEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SellerReportEntity")
				Case "SellerScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SellerScriptEntity")
				Case "SellingtemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SellingtemplateEntity")
				' Only the template member of the Shortsale group is listed. "ShortsaleformEntity"
				' and the other Shortsale names fall through.
				Case "ShortsaletemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("ShortsaletemplateEntity")
				' "SupplierEntity" resolves here, but "SuppliermaterialEntity" does not.
				Case "SupplierEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("SupplierEntity")
				Case "TeamEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("TeamEntity")
				Case "TemplateEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("TemplateEntity")
				Case "TrusteeEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("TrusteeEntity")
				' This is the last of 54 names. Every one of them also has an EntityType Case in
				' CreateEntityFieldsObject, so any name accepted here also resolves there through
				' its enum member; the reverse does not hold.
				Case "WorkEquityScriptEntity"
					toReturn = fieldInfoProvider.GetEntityFieldsArray("WorkEquityScriptEntity")
				' An unlisted name never reaches the provider and gets the same Nothing that
				' toReturn started with.
				Case Else
					' toReturn already holds Nothing from its declaration, so this assignment
					' leaves the returned value unchanged. The Case Else only makes the
					' fall-through explicit.
					toReturn = Nothing
			End Select
			' An unlisted name gives callers Nothing rather than an exception, so they must check
			' for Nothing before indexing the array.
			Return toReturn
		End Function
	
	End Class
End Namespace
