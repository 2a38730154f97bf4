' Registers column metadata for 97 entity types with the LLBLGen Pro field info base class, so the
' runtime knows each field's .NET type, key flags, nullability, slot index and size. The
' constructor runs Init once. Init sizes the store, calls one Init...EntityInfos method per
' entity, and only after all of them have added their fields does it build the finished per-entity
' field structures from the inheritance information. Every per-entity method is a flat list of
' AddElementFieldInfo calls that write into state held by FieldInfoProviderBase. Several entities
' start their field indexes above zero, directly after the slots a related entity uses, and some
' add no fields at all.
Namespace HelperClasses
	''' <summary>
	''' Friend, so only this assembly can create it. All of its data lives in the inherited
	''' FieldInfoProviderBase storage, which is why the class declares no fields of its own.
	''' Instances are only useful after the constructor has finished, because the lookup structures
	''' are built at the very end of Init.
	''' </summary>
	Friend Class FieldInfoProviderCore
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.FieldInfoProviderBase

		#Region "Class Member Declarations"
		#End Region

		#Region "Constructors"
		''' <summary>CTor</summary>
		Friend Sub New()
			' All registration happens here, in a single pass at construction time. Nothing later
			' adds or removes fields, so the metadata is fixed for the object's lifetime. To
			' change a column, edit the matching Init...EntityInfos method; no other path updates
			' it.
			Init()
		End Sub
		#End Region

		#Region "Init functions"
		''' <summary>Inits this instance.</summary>
		Private Sub Init()
			' The argument is the number of elements the base class prepares room for. It equals
			' the 97 Init...EntityInfos calls that follow, so adding or removing an entity means
			' changing this count and the call list together, keeping the two in step.
			Me.InitClass(97)
			' Each of the calls below registers only its own entity's fields, keyed by the entity
			' name string. None reads what another wrote, so they could run in any order; they are
			' listed alphabetically by entity name. All of them must still run before
			' ConstructElementFieldStructures at the end of this method, which works on the full
			' set.
			InitActivationEntityInfos()
			InitAgentEntityInfos()
			InitAppinfoEntityInfos()
			InitAreaEntityInfos()
			InitAreacostestimateEntityInfos()
			InitArearepairestimateEntityInfos()
			InitBirdogEntityInfos()
			InitBuyerEntityInfos()
			InitBuyerareaEntityInfos()
			' InitBuyerChartEntityInfos has an empty body, so BuyerChartEntity adds no fields of
			' its own here. Whatever fields it exposes come only from the structures built with
			' the inheritance information at the end of Init. ComparableChart, LenderChart,
			' PropertyChart and SellerChart are handled the same way.
			InitBuyerChartEntityInfos()
			InitBuyercriteriaEntityInfos()
			InitBuyerofferEntityInfos()
			' InitBuyerReportEntityInfos is empty as well. BuyerReportEntity, like the other
			' ...ReportEntity types with empty methods (ComparableReport, LenderReport,
			' PropertyReport, RehabReport, SellerReport), registers nothing at this level.
			' ReportEntity is the one report entity that registers columns.
			InitBuyerReportEntityInfos()
			InitCalllogEntityInfos()
			InitChartEntityInfos()
			InitComparableChartEntityInfos()
			InitComparablepropertyEntityInfos()
			InitComparableReportEntityInfos()
			InitContactEntityInfos()
			InitContactlocationsEntityInfos()
			InitContactreminderEntityInfos()
			InitContractorEntityInfos()
			InitDocumentEntityInfos()
			InitDoorknockerEntityInfos()
			InitDoorknockerscheduleEntityInfos()
			InitEmailaccountEntityInfos()
			InitEmploymentEntityInfos()
			' InitEnvelopeEntityInfos has no body, so EnvelopeEntity registers no fields directly.
			' The same holds for Lettertemplate, Offertemplate, Purchasetemplate, Sellingtemplate
			' and Shortsaletemplate, while TemplateEntity itself registers nine columns.
			InitEnvelopeEntityInfos()
			InitEstimateEntityInfos()
			InitFileEntityInfos()
			' InitHardMoneyScriptEntityInfos is empty, like every other ...ScriptEntity
			' initializer in the list (LandlordBuyer, NoteBuyer, OwnerFinanceBuyer, PrivateLender,
			' RehabBuyer, RetailBuyer, Seller, WorkEquity). Only ScriptEntity adds script columns,
			' indexes 0 to 7.
			InitHardMoneyScriptEntityInfos()
			InitInvestmentEntityInfos()
			InitLandlordBuyerScriptEntityInfos()
			InitLayoutEntityInfos()
			InitLenderEntityInfos()
			InitLenderChartEntityInfos()
			InitLenderReportEntityInfos()
			InitLettercampaignEntityInfos()
			InitLetterrecipientEntityInfos()
			InitLetterscheduleEntityInfos()
			' InitLettertemplateEntityInfos adds nothing, so LettertemplateEntity has no columns
			' of its own here. It is still named as a foreign key target by
			' LetterscheduleEntity.Lettertemplate and MailcampaignletterEntity.Lettertemplate,
			' both registered at length 38.
			InitLettertemplateEntityInfos()
			InitLienEntityInfos()
			InitLoandocumentEntityInfos()
			InitLoanpacketEntityInfos()
			InitMailcampaignEntityInfos()
			InitMailcampaignletterEntityInfos()
			InitMarketingEntityInfos()
			InitMaterialEntityInfos()
			InitMaterialpictureEntityInfos()
			InitNoteEntityInfos()
			InitNoteBuyerScriptEntityInfos()
			InitOfferEntityInfos()
			InitOffertemplateEntityInfos()
			InitOwnerFinanceBuyerScriptEntityInfos()
			InitPrivateLenderScriptEntityInfos()
			InitPropertyEntityInfos()
			InitPropertybuyerEntityInfos()
			InitPropertyChartEntityInfos()
			InitPropertycomparableEntityInfos()
			InitPropertycostestimateEntityInfos()
			InitPropertyleadEntityInfos()
			InitPropertyownerEntityInfos()
			InitPropertypictureEntityInfos()
			InitPropertyreminderEntityInfos()
			InitPropertyrepairestimateEntityInfos()
			InitPropertyReportEntityInfos()
			InitPropertytrusteeEntityInfos()
			InitPurchaseofferEntityInfos()
			InitPurchasetemplateEntityInfos()
			InitRehabBuyerScriptEntityInfos()
			InitRehabReportEntityInfos()
			InitReminderEntityInfos()
			InitRepairEntityInfos()
			InitRepairbidEntityInfos()
			InitRepairmaterialEntityInfos()
			InitReportEntityInfos()
			InitResidenceEntityInfos()
			InitRetailBuyerScriptEntityInfos()
			InitScriptEntityInfos()
			InitSelectiontypeEntityInfos()
			InitSellerEntityInfos()
			InitSellerChartEntityInfos()
			InitSellerReportEntityInfos()
			InitSellerScriptEntityInfos()
			InitSellingtemplateEntityInfos()
			InitShortsalecomparableEntityInfos()
			InitShortsaleformEntityInfos()
			InitShortsalerequirementEntityInfos()
			InitShortsaletemplateEntityInfos()
			InitSupplierEntityInfos()
			InitSuppliermaterialEntityInfos()
			InitTeamEntityInfos()
			InitTemplateEntityInfos()
			InitTrusteeEntityInfos()
			InitUserEntityInfos()
			InitUserpermissionEntityInfos()
			' This is the last of the 97 registration calls. Any new entity's Init method has to
			' be added above this point, so that its fields exist before the structures are built
			' on the next line.
			InitWorkEquityScriptEntityInfos()

			' Turns the flat list of registered field infos into the per-entity structures the
			' base class serves at runtime. It takes the shared inheritance provider instance so
			' it can account for entities whose indexes start above zero. It must stay last in
			' Init; a field added after this call would miss the built structures.
			Me.ConstructElementFieldStructures(InheritanceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Inits ActivationEntity's FieldInfo objects</summary>
		Private Sub InitActivationEntityInfos()
			' The arguments follow FieldInfoProviderBase.AddElementFieldInfo: entity name, field
			' name, .NET type, is primary key, is foreign key, is read-only, is nullable, field
			' index, max length, scale, precision. Here ModuleName is a string primary key of up
			' to 100 characters. As with every primary key in this file, it is flagged
			' non-nullable, and no field in this file is registered read-only.
			Me.AddElementFieldInfo("ActivationEntity", "ModuleName", GetType(System.String), True, False, False, False, 0, 100, 0, 0)
			' ActivationDate is a DateTime with length 4, the shorter of the two lengths used for
			' dates in this file; audit timestamps use 8. The length is passed through unchanged.
			Me.AddElementFieldInfo("ActivationEntity", "ActivationDate", GetType(System.DateTime), False, False, False, True, 1, 4, 0, 0)
			' 2147483647 is Int32.MaxValue and marks a column with no practical length cap. The
			' four Activation fields from here on are all nullable Byte() values registered this
			' way, at consecutive slots 2 through 5.
			Me.AddElementFieldInfo("ActivationEntity", "ActivationModule", GetType(System.Byte()), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ActivationEntity", "ActivationType", GetType(System.Byte()), False, False, False, True, 3, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ActivationEntity", "ActivationTrialPeriod", GetType(System.Byte()), False, False, False, True, 4, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ActivationEntity", "ActivationEmail", GetType(System.Byte()), False, False, False, True, 5, 2147483647, 0, 0)
		End Sub
		''' <summary>Inits AgentEntity's FieldInfo objects</summary>
		Private Sub InitAgentEntityInfos()
			' AgentEntity starts at index 20, directly after slots 0 to 19, which ContactEntity
			' uses for its 20 fields (Contactid through Marketing). Only the two fields added at
			' this level are registered here. The lower slots are left to the structures built
			' from the inheritance information.
			Me.AddElementFieldInfo("AgentEntity", "Agentid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("AgentEntity", "Companyname", GetType(System.String), False, False, False, True, 21, 75, 0, 0)
		End Sub
		''' <summary>Inits AppinfoEntity's FieldInfo objects</summary>
		Private Sub InitAppinfoEntityInfos()
			' A simple key/value table. PropertyName is the primary key with a 200-character
			' limit, and Value is an unbounded, nullable string at slot 1.
			Me.AddElementFieldInfo("AppinfoEntity", "PropertyName", GetType(System.String), True, False, False, False, 0, 200, 0, 0)
			Me.AddElementFieldInfo("AppinfoEntity", "Value", GetType(System.String), False, False, False, True, 1, 2147483647, 0, 0)
		End Sub
		''' <summary>Inits AreaEntity's FieldInfo objects</summary>
		Private Sub InitAreaEntityInfos()
			' AreaEntity registers its name fields first and its primary key Areaid last at slot
			' 24. The slot index, not the order of the calls, decides each field's position, so
			' the two need not agree.
			Me.AddElementFieldInfo("AreaEntity", "Areaname", GetType(System.String), False, False, False, True, 0, 200, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "City", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Zip", GetType(System.String), False, False, False, True, 2, 20, 0, 0)
			' Decimal fields pass max length, scale and precision as the last three arguments. The
			' 8, 4, 8 pattern used for the rent columns here repeats for most money-like fields in
			' this file. Keep the triple identical when adding a similar column, so it matches its
			' siblings.
			Me.AddElementFieldInfo("AreaEntity", "Onebedrent", GetType(System.Decimal), False, False, False, True, 3, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Twobedrent", GetType(System.Decimal), False, False, False, True, 4, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Threebedrent", GetType(System.Decimal), False, False, False, True, 5, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Fourbedrent", GetType(System.Decimal), False, False, False, True, 6, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Fivebedrent", GetType(System.Decimal), False, False, False, True, 7, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Createuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Updateuser", GetType(System.String), False, False, False, True, 9, 75, 0, 0)
			' Audit timestamps (Createtimestamp and Updatetimestamp) use length 8 throughout this
			' file, while calendar dates such as Daysonmarket's neighbours or Calldate elsewhere
			' use 4. The paired user fields are strings of 75, the same length as
			' UserEntity.Userid.
			Me.AddElementFieldInfo("AreaEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 10, 8, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 11, 8, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Averagesalary", GetType(System.Decimal), False, False, False, True, 12, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Daysonmarket", GetType(System.Int32), False, False, False, True, 13, 4, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Description", GetType(System.String), False, False, False, True, 14, 2147483647, 0, 0)
			' Beds and Baths use the smaller 4, 2, 4 triple (length 4, scale 2, precision 4). In
			' the usual decimal sense that allows two digits after the point, such as 2.50 baths.
			' Squarefeet two lines down uses 8, 2, 8.
			Me.AddElementFieldInfo("AreaEntity", "Beds", GetType(System.Decimal), False, False, False, True, 15, 4, 2, 4)
			Me.AddElementFieldInfo("AreaEntity", "Baths", GetType(System.Decimal), False, False, False, True, 16, 4, 2, 4)
			Me.AddElementFieldInfo("AreaEntity", "Squarefeet", GetType(System.Decimal), False, False, False, True, 17, 8, 2, 8)
			Me.AddElementFieldInfo("AreaEntity", "Year", GetType(System.String), False, False, False, True, 18, 20, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Averageprice", GetType(System.Decimal), False, False, False, True, 19, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Propertytype", GetType(System.String), False, False, False, True, 20, 100, 0, 0)
			Me.AddElementFieldInfo("AreaEntity", "Insurance", GetType(System.Decimal), False, False, False, True, 21, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "Taxes", GetType(System.Decimal), False, False, False, True, 22, 8, 4, 8)
			Me.AddElementFieldInfo("AreaEntity", "State", GetType(System.String), False, False, False, True, 23, 75, 0, 0)
			' Areaid is the primary key at the last slot, 24, so AreaEntity spans indexes 0 to 24,
			' 25 fields in all. Its length of 38 matches every foreign key named Area or Area_
			' elsewhere in this file.
			Me.AddElementFieldInfo("AreaEntity", "Areaid", GetType(System.String), True, False, False, False, 24, 38, 0, 0)
		End Sub
		''' <summary>Inits AreacostestimateEntity's FieldInfo objects</summary>
		Private Sub InitAreacostestimateEntityInfos()
			' AreacostestimateEntity registers a single field at slot 10, right after
			' EstimateEntity's slots 0 to 9 (Estimateid through Discriminator, ten fields). Area_
			' is a nullable foreign key with length 38. The field name, trailing underscore
			' included, is used exactly as written, because it is the lookup key.
			Me.AddElementFieldInfo("AreacostestimateEntity", "Area_", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits ArearepairestimateEntity's FieldInfo objects</summary>
		Private Sub InitArearepairestimateEntityInfos()
			' This mirrors AreacostestimateEntity: one nullable foreign key, Area_, at slot 10,
			' above EstimateEntity's ten slots. The two entities differ only by element name.
			Me.AddElementFieldInfo("ArearepairestimateEntity", "Area_", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits BirdogEntity's FieldInfo objects</summary>
		Private Sub InitBirdogEntityInfos()
			' BirdogEntity adds three fields at slots 20 to 22, above ContactEntity's 0 to 19.
			' Birdogid, length 38, is the key that PropertyleadEntity.Birdog refers to with the
			' same length.
			Me.AddElementFieldInfo("BirdogEntity", "Birdogid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("BirdogEntity", "Repid", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("BirdogEntity", "Reppassword", GetType(System.String), False, False, False, True, 22, 100, 0, 0)
		End Sub
		''' <summary>Inits BuyerEntity's FieldInfo objects</summary>
		Private Sub InitBuyerEntityInfos()
			' BuyerEntity adds slots 20 to 36 above ContactEntity's 20 fields. Buyerid is its key,
			' and the Buyer foreign keys in BuyercriteriaEntity, LoanpacketEntity and
			' PropertybuyerEntity all use the same length, 38.
			Me.AddElementFieldInfo("BuyerEntity", "Buyerid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Pricerange", GetType(System.Decimal), False, False, False, True, 21, 8, 4, 8)
			Me.AddElementFieldInfo("BuyerEntity", "Downpayment", GetType(System.Decimal), False, False, False, True, 22, 8, 4, 8)
			Me.AddElementFieldInfo("BuyerEntity", "Socialsecurity", GetType(System.String), False, False, False, True, 23, 50, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Creditscore", GetType(System.String), False, False, False, True, 24, 20, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Fundingtype", GetType(System.String), False, False, False, True, 25, 100, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Monthlyincome", GetType(System.Decimal), False, False, False, True, 26, 8, 4, 8)
			Me.AddElementFieldInfo("BuyerEntity", "Monthlypayment", GetType(System.Decimal), False, False, False, True, 27, 8, 4, 8)
			Me.AddElementFieldInfo("BuyerEntity", "Incometype", GetType(System.String), False, False, False, True, 28, 100, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Leadtype", GetType(System.String), False, False, False, True, 29, 100, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Companyname", GetType(System.String), False, False, False, True, 30, 100, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Mincashflow", GetType(System.Decimal), False, False, False, True, 31, 8, 4, 8)
			' Propertyamount uses 8, 2, 8 rather than the 8, 4, 8 of the buyer's other amounts.
			' The triple is passed as written, so each field keeps its own scale.
			Me.AddElementFieldInfo("BuyerEntity", "Propertyamount", GetType(System.Decimal), False, False, False, True, 32, 8, 2, 8)
			Me.AddElementFieldInfo("BuyerEntity", "Moveindate", GetType(System.DateTime), False, False, False, True, 33, 4, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Worktype", GetType(System.String), False, False, False, True, 34, 100, 0, 0)
			Me.AddElementFieldInfo("BuyerEntity", "Minimumprofit", GetType(System.Decimal), False, False, False, True, 35, 8, 4, 8)
			' Discriminator is an Int32 that, unlike the buyer fields around it, is registered
			' non-nullable and not a key. EstimateEntity, LenderEntity, OfferEntity and
			' ScriptEntity register a field of the same name and shape.
			Me.AddElementFieldInfo("BuyerEntity", "Discriminator", GetType(System.Int32), False, False, False, False, 36, 4, 0, 0)
		End Sub
		''' <summary>Inits BuyerareaEntity's FieldInfo objects</summary>
		Private Sub InitBuyerareaEntityInfos()
			' Buyercriteria and Area are both flagged primary key and foreign key, so a
			' BuyerareaEntity row is identified by the pair of references. The two key fields sit
			' at slots 0 and 3, with the timestamps between them.
			Me.AddElementFieldInfo("BuyerareaEntity", "Buyercriteria", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("BuyerareaEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 1, 8, 0, 0)
			Me.AddElementFieldInfo("BuyerareaEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("BuyerareaEntity", "Area", GetType(System.String), True, True, False, False, 3, 38, 0, 0)
		End Sub
		''' <summary>Inits BuyerChartEntity's FieldInfo objects</summary>
		Private Sub InitBuyerChartEntityInfos()
		End Sub
		''' <summary>Inits BuyercriteriaEntity's FieldInfo objects</summary>
		Private Sub InitBuyercriteriaEntityInfos()
			' BuyercriteriaEntity starts at slot 39, directly after PropertyEntity's slots 0 to
			' 38, so it registers only its own two fields. Buyer is a nullable foreign key, so a
			' criteria row can exist without a buyer. Its key, Buyercriteriaid, is what
			' BuyerareaEntity.Buyercriteria points to.
			Me.AddElementFieldInfo("BuyercriteriaEntity", "Buyer", GetType(System.String), False, True, False, True, 39, 38, 0, 0)
			Me.AddElementFieldInfo("BuyercriteriaEntity", "Buyercriteriaid", GetType(System.String), True, False, False, False, 40, 38, 0, 0)
		End Sub
		''' <summary>Inits BuyerofferEntity's FieldInfo objects</summary>
		Private Sub InitBuyerofferEntityInfos()
			' BuyerofferEntity adds two nullable foreign keys at slots 24 and 25, after
			' OfferEntity's slots 0 to 23. PurchaseofferEntity uses slot 24 the same way for its
			' own Propertylead field.
			Me.AddElementFieldInfo("BuyerofferEntity", "Propertylead", GetType(System.String), False, True, False, True, 24, 38, 0, 0)
			Me.AddElementFieldInfo("BuyerofferEntity", "Contact", GetType(System.String), False, True, False, True, 25, 38, 0, 0)
		End Sub
		''' <summary>Inits BuyerReportEntity's FieldInfo objects</summary>
		Private Sub InitBuyerReportEntityInfos()
		End Sub
		''' <summary>Inits CalllogEntity's FieldInfo objects</summary>
		Private Sub InitCalllogEntityInfos()
			' CalllogEntity has its own 38-character key and stores the call text as an unbounded
			' string. Calldate uses the 4-length date form and the timestamps the 8-length form.
			Me.AddElementFieldInfo("CalllogEntity", "Calllogid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Call", GetType(System.String), False, False, False, True, 1, 2147483647, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Calldate", GetType(System.DateTime), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			' Lien and Lien_ are two separate nullable foreign keys at slots 7 and 8, both length
			' 38. Each name is its own lookup key, so neither may be renamed to match the other.
			Me.AddElementFieldInfo("CalllogEntity", "Lien", GetType(System.String), False, True, False, True, 7, 38, 0, 0)
			Me.AddElementFieldInfo("CalllogEntity", "Lien_", GetType(System.String), False, True, False, True, 8, 38, 0, 0)
		End Sub
		''' <summary>Inits ChartEntity's FieldInfo objects</summary>
		Private Sub InitChartEntityInfos()
			' ChartEntity owns slots 0 to 8. The chart entities with empty initializers
			' (BuyerChart, ComparableChart, LenderChart, PropertyChart, SellerChart) add no
			' further slots of their own.
			Me.AddElementFieldInfo("ChartEntity", "Chartid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Name", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Description", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Charttype", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Createuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("ChartEntity", "Updateuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			' Descriminator is spelled as it stands and must match that spelling wherever it is
			' looked up. It is a non-nullable string of length 1, unlike the Int32 Discriminator
			' used by other entities. ReportEntity and TemplateEntity register the same shape at
			' slot 8.
			Me.AddElementFieldInfo("ChartEntity", "Descriminator", GetType(System.String), False, False, False, False, 8, 1, 0, 0)
		End Sub
		''' <summary>Inits ComparableChartEntity's FieldInfo objects</summary>
		Private Sub InitComparableChartEntityInfos()
		End Sub
		''' <summary>Inits ComparablepropertyEntity's FieldInfo objects</summary>
		Private Sub InitComparablepropertyEntityInfos()
			' ComparablepropertyEntity continues at slot 39, above PropertyEntity's 39 fields
			' (slots 0 to 38). It adds its own key and two sale fields, ending at slot 41.
			Me.AddElementFieldInfo("ComparablepropertyEntity", "Comparablepropertyid", GetType(System.String), True, False, False, False, 39, 38, 0, 0)
			Me.AddElementFieldInfo("ComparablepropertyEntity", "Datesold", GetType(System.DateTime), False, False, False, True, 40, 4, 0, 0)
			Me.AddElementFieldInfo("ComparablepropertyEntity", "Pricesold", GetType(System.Decimal), False, False, False, True, 41, 8, 4, 8)
		End Sub
		''' <summary>Inits ComparableReportEntity's FieldInfo objects</summary>
		Private Sub InitComparableReportEntityInfos()
		End Sub
		''' <summary>Inits ContactEntity's FieldInfo objects</summary>
		Private Sub InitContactEntityInfos()
			' ContactEntity uses slots 0 to 19. Those 20 slots are the reason the Agent, Birdog,
			' Buyer, Contractor, Doorknocker, Lender, Seller, Supplier, Team and Trustee entities
			' all begin at index 20.
			Me.AddElementFieldInfo("ContactEntity", "Contactid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Name", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Address", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "City", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "State", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Zip", GetType(System.String), False, False, False, True, 5, 20, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "County", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			' Phone-type columns (Phone, Fax, Workphone, Mobile) use length 25 here and across the
			' other entities. Email and Website use 100, and State uses 75.
			Me.AddElementFieldInfo("ContactEntity", "Phone", GetType(System.String), False, False, False, True, 7, 25, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Fax", GetType(System.String), False, False, False, True, 8, 25, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Workphone", GetType(System.String), False, False, False, True, 9, 25, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Mobile", GetType(System.String), False, False, False, True, 10, 25, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Email", GetType(System.String), False, False, False, True, 11, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 12, 8, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 13, 8, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Updateuser", GetType(System.String), False, False, False, True, 14, 75, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Createuser", GetType(System.String), False, False, False, True, 15, 75, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Firstname", GetType(System.String), False, False, False, True, 16, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Lastname", GetType(System.String), False, False, False, True, 17, 100, 0, 0)
			Me.AddElementFieldInfo("ContactEntity", "Website", GetType(System.String), False, False, False, True, 18, 100, 0, 0)
			' Marketing is the only foreign key on ContactEntity, a nullable 38-character
			' reference matching MarketingEntity.Marketingid. Because it sits at slot 19, it is
			' the last slot the contact-based entities build on.
			Me.AddElementFieldInfo("ContactEntity", "Marketing", GetType(System.String), False, True, False, True, 19, 38, 0, 0)
		End Sub
		''' <summary>Inits ContactlocationsEntity's FieldInfo objects</summary>
		Private Sub InitContactlocationsEntityInfos()
			' ContactlocationsEntity is keyed by the Contact and Area pair, both flagged key and
			' foreign key, at slots 0 and 3. It has no surrogate id.
			Me.AddElementFieldInfo("ContactlocationsEntity", "Contact", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ContactlocationsEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 1, 8, 0, 0)
			Me.AddElementFieldInfo("ContactlocationsEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("ContactlocationsEntity", "Area", GetType(System.String), True, True, False, False, 3, 38, 0, 0)
		End Sub
		''' <summary>Inits ContactreminderEntity's FieldInfo objects</summary>
		Private Sub InitContactreminderEntityInfos()
			' ContactreminderEntity links ReminderEntity and ContactEntity through a two-part key.
			' PropertyreminderEntity below does the same for property leads.
			Me.AddElementFieldInfo("ContactreminderEntity", "Reminder", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ContactreminderEntity", "Contact", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("ContactreminderEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("ContactreminderEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
		End Sub
		''' <summary>Inits ContractorEntity's FieldInfo objects</summary>
		Private Sub InitContractorEntityInfos()
			' ContractorEntity fills slots 20 to 24 above ContactEntity. RepairEntity.Contractor
			' refers to Contractorid with the same length, 38.
			Me.AddElementFieldInfo("ContractorEntity", "Contractorid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("ContractorEntity", "Companyname", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("ContractorEntity", "Contractortype", GetType(System.String), False, False, False, True, 22, 100, 0, 0)
			Me.AddElementFieldInfo("ContractorEntity", "Leadtype", GetType(System.String), False, False, False, True, 23, 100, 0, 0)
			Me.AddElementFieldInfo("ContractorEntity", "Licensenumber", GetType(System.String), False, False, False, True, 24, 100, 0, 0)
		End Sub
		''' <summary>Inits DocumentEntity's FieldInfo objects</summary>
		Private Sub InitDocumentEntityInfos()
			' Documentid is flagged both primary key and foreign key, so a document's identity is
			' the key of the row it references. The file content is a nullable, unbounded Byte()
			' at slot 1.
			Me.AddElementFieldInfo("DocumentEntity", "Documentid", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("DocumentEntity", "File", GetType(System.Byte()), False, False, False, True, 1, 2147483647, 0, 0)
			' Filetype is capped at 10 characters, the shortest non-flag string limit in this file
			' apart from the 1-character fields.
			Me.AddElementFieldInfo("DocumentEntity", "Filetype", GetType(System.String), False, False, False, True, 2, 10, 0, 0)
			Me.AddElementFieldInfo("DocumentEntity", "Datecreated", GetType(System.DateTime), False, False, False, True, 3, 4, 0, 0)
		End Sub
		''' <summary>Inits DoorknockerEntity's FieldInfo objects</summary>
		Private Sub InitDoorknockerEntityInfos()
			' DoorknockerEntity adds slots 20 to 22 above ContactEntity.
			' DoorknockerscheduleEntity.Doorknocker refers to Doorknockerid.
			Me.AddElementFieldInfo("DoorknockerEntity", "Doorknockerid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("DoorknockerEntity", "Repid", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("DoorknockerEntity", "Password", GetType(System.String), False, False, False, True, 22, 100, 0, 0)
		End Sub
		''' <summary>Inits DoorknockerscheduleEntity's FieldInfo objects</summary>
		Private Sub InitDoorknockerscheduleEntityInfos()
			' Each schedule row has its own key and two nullable foreign keys, one to a door
			' knocker and one to a property. Either can be left empty.
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Scheduleid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Doorknocker", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Property", GetType(System.String), False, True, False, True, 2, 38, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Subject", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Scheduledate", GetType(System.DateTime), False, False, False, True, 4, 4, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Createuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Updateuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
			' Status and Label are nullable Int32 values of length 4. ReminderEntity and
			' RepairEntity register fields with the same names and types.
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Status", GetType(System.Int32), False, False, False, True, 9, 4, 0, 0)
			Me.AddElementFieldInfo("DoorknockerscheduleEntity", "Label", GetType(System.Int32), False, False, False, True, 10, 4, 0, 0)
		End Sub
		''' <summary>Inits EmailaccountEntity's FieldInfo objects</summary>
		Private Sub InitEmailaccountEntityInfos()
			' Here an email address string of up to 100 characters is the primary key. User is a
			' nullable foreign key of length 75, matching UserEntity.Userid.
			Me.AddElementFieldInfo("EmailaccountEntity", "Email", GetType(System.String), True, False, False, False, 0, 100, 0, 0)
			Me.AddElementFieldInfo("EmailaccountEntity", "User", GetType(System.String), False, True, False, True, 1, 75, 0, 0)
			Me.AddElementFieldInfo("EmailaccountEntity", "Emailpassword", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("EmailaccountEntity", "Pop3", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("EmailaccountEntity", "Smtp", GetType(System.String), False, False, False, True, 4, 100, 0, 0)
		End Sub
		''' <summary>Inits EmploymentEntity's FieldInfo objects</summary>
		Private Sub InitEmploymentEntityInfos()
			' EmploymentEntity keeps its own employer contact columns with the same lengths as
			' ContactEntity's matching fields (Address 100, State 75, Zip 20, Phone 25).
			Me.AddElementFieldInfo("EmploymentEntity", "Employmentid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Companyname", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Address", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "City", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "State", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Zip", GetType(System.String), False, False, False, True, 5, 20, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Phone", GetType(System.String), False, False, False, True, 6, 25, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Fax", GetType(System.String), False, False, False, True, 7, 25, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 8, 8, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 9, 8, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Updateuser", GetType(System.String), False, False, False, True, 10, 75, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Createuser", GetType(System.String), False, False, False, True, 11, 75, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 12, 4, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Enddate", GetType(System.DateTime), False, False, False, True, 13, 4, 0, 0)
			Me.AddElementFieldInfo("EmploymentEntity", "Monthlyincome", GetType(System.Decimal), False, False, False, True, 14, 8, 4, 8)
			Me.AddElementFieldInfo("EmploymentEntity", "Position", GetType(System.String), False, False, False, True, 15, 100, 0, 0)
			' ContactId is a nullable foreign key back to ContactEntity. The field name, including
			' its capital I, is the lookup string and must be used exactly as written.
			Me.AddElementFieldInfo("EmploymentEntity", "ContactId", GetType(System.String), False, True, False, True, 16, 38, 0, 0)
			' Yearsemployed uses the 4, 2, 4 decimal triple, the same as Beds and Baths, while
			' ResidenceEntity.Yearslived uses 8, 2, 8.
			Me.AddElementFieldInfo("EmploymentEntity", "Yearsemployed", GetType(System.Decimal), False, False, False, True, 17, 4, 2, 4)
		End Sub
		''' <summary>Inits EnvelopeEntity's FieldInfo objects</summary>
		Private Sub InitEnvelopeEntityInfos()
		End Sub
		''' <summary>Inits EstimateEntity's FieldInfo objects</summary>
		Private Sub InitEstimateEntityInfos()
			' EstimateEntity owns slots 0 to 9. The four ...estimateEntity types that add one
			' field each start at slot 10 because of these ten slots.
			Me.AddElementFieldInfo("EstimateEntity", "Estimateid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 1, 8, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Updateuser", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Estimatename", GetType(System.String), False, False, False, True, 5, 100, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Action", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Estimatetype", GetType(System.String), False, False, False, True, 7, 100, 0, 0)
			Me.AddElementFieldInfo("EstimateEntity", "Amount", GetType(System.Decimal), False, False, False, True, 8, 8, 4, 8)
			' A non-nullable Int32 Discriminator sits at the last base slot, 9, so every subtype's
			' own field comes after it.
			Me.AddElementFieldInfo("EstimateEntity", "Discriminator", GetType(System.Int32), False, False, False, False, 9, 4, 0, 0)
		End Sub
		''' <summary>Inits FileEntity's FieldInfo objects</summary>
		Private Sub InitFileEntityInfos()
			' FileEntity stores only the file's name and description; the 2147483647 length on
			' Description is Int32.MaxValue, meaning no practical cap.
			Me.AddElementFieldInfo("FileEntity", "Fileid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Filename", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Description", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			' Contact, Lien, Property and Repair are all nullable foreign keys at slots 7 to 10. A
			' file row can point at any combination of them, including none.
			Me.AddElementFieldInfo("FileEntity", "Contact", GetType(System.String), False, True, False, True, 7, 38, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Lien", GetType(System.String), False, True, False, True, 8, 38, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Property", GetType(System.String), False, True, False, True, 9, 38, 0, 0)
			Me.AddElementFieldInfo("FileEntity", "Repair", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits HardMoneyScriptEntity's FieldInfo objects</summary>
		Private Sub InitHardMoneyScriptEntityInfos()
		End Sub
		''' <summary>Inits InvestmentEntity's FieldInfo objects</summary>
		Private Sub InitInvestmentEntityInfos()
			' InvestmentEntity refers to a lender through Privatelender, a nullable 38-character
			' foreign key. Amount uses the common 8, 4, 8 decimal triple.
			Me.AddElementFieldInfo("InvestmentEntity", "Investmentid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Privatelender", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Amount", GetType(System.Decimal), False, False, False, True, 2, 8, 4, 8)
			Me.AddElementFieldInfo("InvestmentEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("InvestmentEntity", "Investmenttype", GetType(System.String), False, False, False, True, 7, 100, 0, 0)
		End Sub
		''' <summary>Inits LandlordBuyerScriptEntity's FieldInfo objects</summary>
		Private Sub InitLandlordBuyerScriptEntityInfos()
		End Sub
		''' <summary>Inits LayoutEntity's FieldInfo objects</summary>
		Private Sub InitLayoutEntityInfos()
			' LayoutEntity is keyed by Layoutname plus User. Only User is also a foreign key, and
			' both are 75 long, so each user can hold layouts with different names. The layout
			' itself is an unbounded Byte().
			Me.AddElementFieldInfo("LayoutEntity", "Layoutname", GetType(System.String), True, False, False, False, 0, 75, 0, 0)
			Me.AddElementFieldInfo("LayoutEntity", "User", GetType(System.String), True, True, False, False, 1, 75, 0, 0)
			Me.AddElementFieldInfo("LayoutEntity", "Layoutdata", GetType(System.Byte()), False, False, False, True, 2, 2147483647, 0, 0)
		End Sub
		''' <summary>Inits LenderEntity's FieldInfo objects</summary>
		Private Sub InitLenderEntityInfos()
			' LenderEntity spans slots 20 to 50 above ContactEntity's 0 to 19, which makes it the
			' largest of the contact-based entities. Lenderid is what LienEntity.Lender and
			' ShortsalerequirementEntity.Lender refer to.
			Me.AddElementFieldInfo("LenderEntity", "Lenderid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Fundingtime", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Maxltv", GetType(System.Decimal), False, False, False, True, 22, 4, 2, 4)
			Me.AddElementFieldInfo("LenderEntity", "Fmvdetermination", GetType(System.String), False, False, False, True, 23, 100, 0, 0)
			' The plural "types" and "areas" columns are unbounded strings. Each is a single text
			' value; no list structure is registered at this level.
			Me.AddElementFieldInfo("LenderEntity", "Propertytypes", GetType(System.String), False, False, False, True, 24, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Dealtypes", GetType(System.String), False, False, False, True, 25, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Loanterm", GetType(System.String), False, False, False, True, 26, 100, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Lendingarea", GetType(System.String), False, False, False, True, 27, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Documentation", GetType(System.String), False, False, False, True, 28, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Minloanamount", GetType(System.Decimal), False, False, False, True, 29, 8, 4, 8)
			Me.AddElementFieldInfo("LenderEntity", "Maxloanamount", GetType(System.Decimal), False, False, False, True, 30, 8, 4, 8)
			Me.AddElementFieldInfo("LenderEntity", "Lienpositions", GetType(System.String), False, False, False, True, 31, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Approvaltime", GetType(System.String), False, False, False, True, 32, 75, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Website", GetType(System.String), False, False, False, True, 33, 100, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Credittypes", GetType(System.String), False, False, False, True, 34, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Companyname", GetType(System.String), False, False, False, True, 35, 100, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Prepaymentpenalty", GetType(System.String), False, False, False, True, 36, 100, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Points", GetType(System.Decimal), False, False, False, True, 37, 4, 2, 4)
			Me.AddElementFieldInfo("LenderEntity", "Paymenttype", GetType(System.String), False, False, False, True, 38, 50, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Minficoscore", GetType(System.Decimal), False, False, False, True, 39, 8, 2, 8)
			Me.AddElementFieldInfo("LenderEntity", "Interestrate", GetType(System.Decimal), False, False, False, True, 40, 4, 2, 4)
			Me.AddElementFieldInfo("LenderEntity", "Notetypes", GetType(System.String), False, False, False, True, 41, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Yield", GetType(System.Decimal), False, False, False, True, 42, 4, 2, 4)
			Me.AddElementFieldInfo("LenderEntity", "Itv", GetType(System.Decimal), False, False, False, True, 43, 4, 2, 4)
			Me.AddElementFieldInfo("LenderEntity", "Privatetype", GetType(System.String), False, False, False, True, 44, 75, 0, 0)
			' Ficoscore is registered as Int32, while Minficoscore above is a Decimal with 8, 2,
			' 8. Each keeps its own type, so code reading one cannot assume the other's type.
			Me.AddElementFieldInfo("LenderEntity", "Ficoscore", GetType(System.Int32), False, False, False, True, 45, 4, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Grosssalary", GetType(System.Decimal), False, False, False, True, 46, 8, 4, 8)
			Me.AddElementFieldInfo("LenderEntity", "Socialsecurity", GetType(System.String), False, False, False, True, 47, 75, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Advisortypes", GetType(System.String), False, False, False, True, 48, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LenderEntity", "Leadtype", GetType(System.String), False, False, False, True, 49, 100, 0, 0)
			' The non-nullable Int32 Discriminator takes the last lender slot, 50, matching the
			' same field on BuyerEntity, EstimateEntity, OfferEntity and ScriptEntity.
			Me.AddElementFieldInfo("LenderEntity", "Discriminator", GetType(System.Int32), False, False, False, False, 50, 4, 0, 0)
		End Sub
		''' <summary>Inits LenderChartEntity's FieldInfo objects</summary>
		Private Sub InitLenderChartEntityInfos()
		End Sub
		''' <summary>Inits LenderReportEntity's FieldInfo objects</summary>
		Private Sub InitLenderReportEntityInfos()
		End Sub
		''' <summary>Inits LettercampaignEntity's FieldInfo objects</summary>
		Private Sub InitLettercampaignEntityInfos()
			' LettercampaignEntity has slots 0 to 6. Its key is what
			' LetterscheduleEntity.Lettercampaign refers to.
			Me.AddElementFieldInfo("LettercampaignEntity", "Lettercampaignid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 1, 4, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Updateuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("LettercampaignEntity", "Campaignname", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
		End Sub
		''' <summary>Inits LetterrecipientEntity's FieldInfo objects</summary>
		Private Sub InitLetterrecipientEntityInfos()
			' LetterrecipientEntity is keyed by the Letterschedule and Contact pair, both key and
			' foreign key, so one recipient row exists per contact per schedule.
			Me.AddElementFieldInfo("LetterrecipientEntity", "Letterschedule", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("LetterrecipientEntity", "Contact", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("LetterrecipientEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("LetterrecipientEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("LetterrecipientEntity", "Updateuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("LetterrecipientEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
		End Sub
		''' <summary>Inits LetterscheduleEntity's FieldInfo objects</summary>
		Private Sub InitLetterscheduleEntityInfos()
			' Letterscheduleid keys the schedule. Lettertemplate and Lettercampaign are nullable
			' references, so a schedule can be saved before either is set. Sheduledate is used
			' exactly as written.
			Me.AddElementFieldInfo("LetterscheduleEntity", "Letterscheduleid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Lettertemplate", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Sheduledate", GetType(System.DateTime), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Updateuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			' Lettercampaign is registered at slot 6, after the user fields, even though it is a
			' foreign key. Slot order here is simply the order of the indexes, not grouped by
			' role.
			Me.AddElementFieldInfo("LetterscheduleEntity", "Lettercampaign", GetType(System.String), False, True, False, True, 6, 38, 0, 0)
			Me.AddElementFieldInfo("LetterscheduleEntity", "Printdate", GetType(System.DateTime), False, False, False, True, 7, 4, 0, 0)
		End Sub
		''' <summary>Inits LettertemplateEntity's FieldInfo objects</summary>
		Private Sub InitLettertemplateEntityInfos()
		End Sub
		''' <summary>Inits LienEntity's FieldInfo objects</summary>
		Private Sub InitLienEntityInfos()
			' LienEntity is the widest entity in this file, slots 0 to 71 (72 fields). Lienid is
			' referenced by CalllogEntity, FileEntity and NoteEntity.
			Me.AddElementFieldInfo("LienEntity", "Lienid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			' Lender is a nullable foreign key to LenderEntity's 38-character key.
			Me.AddElementFieldInfo("LienEntity", "Lender", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lienposition", GetType(System.String), False, False, False, True, 3, 50, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lienamount", GetType(System.Decimal), False, False, False, True, 4, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Loancost", GetType(System.Decimal), False, False, False, True, 5, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Prepaypenalty", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymentamount", GetType(System.Decimal), False, False, False, True, 7, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Paymentschedule", GetType(System.String), False, False, False, True, 8, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymenttype", GetType(System.String), False, False, False, True, 9, 100, 0, 0)
			' Interestrate uses the 4, 2, 4 triple, like the rates on LenderEntity, OfferEntity
			' and PropertybuyerEntity.
			Me.AddElementFieldInfo("LienEntity", "Interestrate", GetType(System.Decimal), False, False, False, True, 10, 4, 2, 4)
			Me.AddElementFieldInfo("LienEntity", "Balloonamount", GetType(System.Decimal), False, False, False, True, 11, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Balloondate", GetType(System.DateTime), False, False, False, True, 12, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Recordingdate", GetType(System.DateTime), False, False, False, True, 13, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Loantype", GetType(System.String), False, False, False, True, 14, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Bpocontact", GetType(System.String), False, False, False, True, 15, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Bpoamount", GetType(System.String), False, False, False, True, 16, 38, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Auctionamount", GetType(System.Decimal), False, False, False, True, 17, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Auctiondate", GetType(System.DateTime), False, False, False, True, 18, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Auctionwinnername", GetType(System.String), False, False, False, True, 19, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Auctionwinningamount", GetType(System.Decimal), False, False, False, True, 20, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Bookliber", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Bookpage", GetType(System.String), False, False, False, True, 22, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Redemptiondate", GetType(System.DateTime), False, False, False, True, 23, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Loannumber", GetType(System.String), False, False, False, True, 24, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Nod", GetType(System.String), False, False, False, True, 25, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Arrearsamount", GetType(System.Decimal), False, False, False, True, 26, 8, 4, 8)
			' Propertylead ties a lien to a property lead through a nullable 38-character
			' reference. LoanpacketEntity and RepairEntity have matching Propertylead fields.
			Me.AddElementFieldInfo("LienEntity", "Propertylead", GetType(System.String), False, True, False, True, 27, 38, 0, 0)
			' Loanterm here is an unbounded string, while LenderEntity.Loanterm is limited to 100.
			' The two are separate fields, each checked against its own length.
			Me.AddElementFieldInfo("LienEntity", "Loanterm", GetType(System.String), False, False, False, True, 28, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneycasenumber", GetType(System.String), False, False, False, True, 29, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneydivision", GetType(System.String), False, False, False, True, 30, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Bpocontactphone", GetType(System.String), False, False, False, True, 31, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneycontact", GetType(System.String), False, False, False, True, 32, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyemail", GetType(System.String), False, False, False, True, 33, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymentaddress", GetType(System.String), False, False, False, True, 34, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymentcity", GetType(System.String), False, False, False, True, 35, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymentstate", GetType(System.String), False, False, False, True, 36, 75, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Paymentzip", GetType(System.String), False, False, False, True, 37, 20, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Phone", GetType(System.String), False, False, False, True, 38, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Fax", GetType(System.String), False, False, False, True, 39, 38, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyfirm", GetType(System.String), False, False, False, True, 40, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyaddress", GetType(System.String), False, False, False, True, 41, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneystate", GetType(System.String), False, False, False, True, 42, 75, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyzip", GetType(System.String), False, False, False, True, 43, 20, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneycity", GetType(System.String), False, False, False, True, 44, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyphone", GetType(System.String), False, False, False, True, 45, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Attorneyfax", GetType(System.String), False, False, False, True, 46, 25, 0, 0)
			' The audit fields sit at slots 47 to 50, in the middle of the lien columns rather
			' than at the end. Only the slot index sets their position.
			Me.AddElementFieldInfo("LienEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 47, 8, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 48, 8, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Createuser", GetType(System.String), False, False, False, True, 49, 75, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Updateuser", GetType(System.String), False, False, False, True, 50, 75, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Datecollected", GetType(System.DateTime), False, False, False, True, 51, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Discountamount", GetType(System.Decimal), False, False, False, True, 52, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Payoffamount", GetType(System.Decimal), False, False, False, True, 53, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Offerdescription", GetType(System.String), False, False, False, True, 54, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Payoffdate", GetType(System.DateTime), False, False, False, True, 55, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Acceptancedate", GetType(System.DateTime), False, False, False, True, 56, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Counteroffer", GetType(System.Decimal), False, False, False, True, 57, 8, 4, 8)
			Me.AddElementFieldInfo("LienEntity", "Submitteddate", GetType(System.DateTime), False, False, False, True, 58, 4, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Counterdate", GetType(System.DateTime), False, False, False, True, 59, 4, 0, 0)
			' The Lossmitigation... group at slots 60 to 71 repeats the contact-style shapes: 100
			' for names, address and email, 75 for state, 20 for zip, 25 for the phones.
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationfullname", GetType(System.String), False, False, False, True, 60, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationaddress", GetType(System.String), False, False, False, True, 61, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationcity", GetType(System.String), False, False, False, True, 62, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationstate", GetType(System.String), False, False, False, True, 63, 75, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationzip", GetType(System.String), False, False, False, True, 64, 20, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationcounty", GetType(System.String), False, False, False, True, 65, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationphone", GetType(System.String), False, False, False, True, 66, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationfax", GetType(System.String), False, False, False, True, 67, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationmobile", GetType(System.String), False, False, False, True, 68, 25, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationemail", GetType(System.String), False, False, False, True, 69, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationfirstname", GetType(System.String), False, False, False, True, 70, 100, 0, 0)
			Me.AddElementFieldInfo("LienEntity", "Lossmitigationlastname", GetType(System.String), False, False, False, True, 71, 100, 0, 0)
		End Sub
		''' <summary>Inits LoandocumentEntity's FieldInfo objects</summary>
		Private Sub InitLoandocumentEntityInfos()
			' LoandocumentEntity puts its Loanpacket foreign key at slot 0 and its own key,
			' Loandocumentid, at the last slot, 7.
			Me.AddElementFieldInfo("LoandocumentEntity", "Loanpacket", GetType(System.String), False, True, False, True, 0, 38, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Documentname", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Note", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("LoandocumentEntity", "Loandocumentid", GetType(System.String), True, False, False, False, 7, 38, 0, 0)
		End Sub
		''' <summary>Inits LoanpacketEntity's FieldInfo objects</summary>
		Private Sub InitLoanpacketEntityInfos()
			' LoanpacketEntity has slots 0 to 15, with its own 38-character key at slot 0.
			Me.AddElementFieldInfo("LoanpacketEntity", "Loanpacketid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			' Team has the 38-character length of an id but is registered with the foreign key
			' flag False. The base class therefore records it as a plain nullable string, unlike
			' Buyer on the next line.
			Me.AddElementFieldInfo("LoanpacketEntity", "Team", GetType(System.String), False, False, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Buyer", GetType(System.String), False, True, False, True, 2, 38, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Datecompleted", GetType(System.DateTime), False, False, False, True, 3, 4, 0, 0)
			' Datesubmitted uses date length 8 while Datecompleted and Datepurchased use 4. The
			' value is passed through as written.
			Me.AddElementFieldInfo("LoanpacketEntity", "Datesubmitted", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Note", GetType(System.String), False, False, False, True, 5, 2147483647, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 7, 8, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Createuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Updateuser", GetType(System.String), False, False, False, True, 9, 75, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Datepurchased", GetType(System.DateTime), False, False, False, True, 10, 4, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Purchaseamount", GetType(System.Decimal), False, False, False, True, 11, 8, 4, 8)
			Me.AddElementFieldInfo("LoanpacketEntity", "Downpayment", GetType(System.Decimal), False, False, False, True, 12, 8, 4, 8)
			Me.AddElementFieldInfo("LoanpacketEntity", "Appraisalamount", GetType(System.Decimal), False, False, False, True, 13, 8, 4, 8)
			Me.AddElementFieldInfo("LoanpacketEntity", "Appraisaldate", GetType(System.DateTime), False, False, False, True, 14, 4, 0, 0)
			Me.AddElementFieldInfo("LoanpacketEntity", "Propertylead", GetType(System.String), False, True, False, True, 15, 38, 0, 0)
		End Sub
		''' <summary>Inits MailcampaignEntity's FieldInfo objects</summary>
		Private Sub InitMailcampaignEntityInfos()
			' MailcampaignEntity owns slots 0 to 6. MailcampaignletterEntity.Mailcampaign points
			' back to its key.
			Me.AddElementFieldInfo("MailcampaignEntity", "Mailcampaignid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 1, 8, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Updateuser", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Name", GetType(System.String), False, False, False, True, 5, 100, 0, 0)
			Me.AddElementFieldInfo("MailcampaignEntity", "Description", GetType(System.String), False, False, False, True, 6, 2147483647, 0, 0)
		End Sub
		''' <summary>Inits MailcampaignletterEntity's FieldInfo objects</summary>
		Private Sub InitMailcampaignletterEntityInfos()
			' Mailcampaign and Lettertemplate are foreign keys registered non-nullable. So, unlike
			' most references in this file, every letter row must carry both. The primary key is
			' Mailcampaignletterid at slot 7.
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Mailcampaign", GetType(System.String), False, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Lettertemplate", GetType(System.String), False, True, False, False, 1, 38, 0, 0)
			' Maildays is a nullable Int32, the only non-audit column on this link entity besides
			' its key.
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Maildays", GetType(System.Int32), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Createuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("MailcampaignletterEntity", "Mailcampaignletterid", GetType(System.String), True, False, False, False, 7, 38, 0, 0)
		End Sub
		''' <summary>Inits MarketingEntity's FieldInfo objects</summary>
		Private Sub InitMarketingEntityInfos()
			' MarketingEntity's key is what ContactEntity.Marketing refers to. Campaignprice uses
			' the 8, 4, 8 decimal triple.
			Me.AddElementFieldInfo("MarketingEntity", "Marketingid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("MarketingEntity", "Marketingname", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("MarketingEntity", "Campaignprice", GetType(System.Decimal), False, False, False, True, 2, 8, 4, 8)
			Me.AddElementFieldInfo("MarketingEntity", "Updateuser", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("MarketingEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("MarketingEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("MarketingEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
		End Sub
		''' <summary>Inits MaterialEntity's FieldInfo objects</summary>
		Private Sub InitMaterialEntityInfos()
			' MaterialEntity has slots 0 to 11. Its key is referenced by MaterialpictureEntity,
			' RepairmaterialEntity and SuppliermaterialEntity.
			Me.AddElementFieldInfo("MaterialEntity", "Materialid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Costperunit", GetType(System.Decimal), False, False, False, True, 1, 8, 4, 8)
			Me.AddElementFieldInfo("MaterialEntity", "Modelnumber", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Upc", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Specification", GetType(System.String), False, False, False, True, 4, 2147483647, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Description", GetType(System.String), False, False, False, True, 5, 2147483647, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Name", GetType(System.String), False, False, False, True, 6, 200, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 7, 8, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 8, 8, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Createuser", GetType(System.String), False, False, False, True, 9, 75, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Updateuser", GetType(System.String), False, False, False, True, 10, 75, 0, 0)
			Me.AddElementFieldInfo("MaterialEntity", "Category", GetType(System.String), False, False, False, True, 11, 100, 0, 0)
		End Sub
		''' <summary>Inits MaterialpictureEntity's FieldInfo objects</summary>
		Private Sub InitMaterialpictureEntityInfos()
			' Each picture row has its own key and a nullable reference to a material. The image
			' is an unbounded Byte(), like PropertypictureEntity.Picture.
			Me.AddElementFieldInfo("MaterialpictureEntity", "Materialpictureid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Material", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Picture", GetType(System.Byte()), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("MaterialpictureEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
		End Sub
		''' <summary>Inits NoteEntity's FieldInfo objects</summary>
		Private Sub InitNoteEntityInfos()
			' NoteEntity stores the note as an unbounded string. Notedate uses the 4-length date
			' form and the timestamps the 8-length form.
			Me.AddElementFieldInfo("NoteEntity", "Noteid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Note", GetType(System.String), False, False, False, True, 1, 2147483647, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Notedate", GetType(System.DateTime), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			' Contact, Propertyid, Repair and Lien are all nullable foreign keys, so a note can be
			' attached to any of these rows or to none, in the same way as FileEntity's
			' references.
			Me.AddElementFieldInfo("NoteEntity", "Contact", GetType(System.String), False, True, False, True, 7, 38, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Propertyid", GetType(System.String), False, True, False, True, 8, 38, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Repair", GetType(System.String), False, True, False, True, 9, 38, 0, 0)
			Me.AddElementFieldInfo("NoteEntity", "Lien", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits NoteBuyerScriptEntity's FieldInfo objects</summary>
		Private Sub InitNoteBuyerScriptEntityInfos()
		End Sub
		''' <summary>Inits OfferEntity's FieldInfo objects</summary>
		Private Sub InitOfferEntityInfos()
			' OfferEntity owns slots 0 to 23, which is why BuyerofferEntity and
			' PurchaseofferEntity begin at slot 24. Its key field is named Purchaseofferid, used
			' exactly as written.
			Me.AddElementFieldInfo("OfferEntity", "Purchaseofferid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Submissiondate", GetType(System.DateTime), False, False, False, True, 1, 4, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Offeramount", GetType(System.Decimal), False, False, False, True, 2, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Counterofferamount", GetType(System.Decimal), False, False, False, True, 3, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Counterofferdate", GetType(System.DateTime), False, False, False, True, 4, 4, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Description", GetType(System.String), False, False, False, True, 5, 2147483647, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Propertyvalue", GetType(System.Decimal), False, False, False, True, 6, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Offertype", GetType(System.String), False, False, False, True, 7, 100, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Cashamount", GetType(System.Decimal), False, False, False, True, 8, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Monthlypayment", GetType(System.Decimal), False, False, False, True, 9, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Interestrate", GetType(System.Decimal), False, False, False, True, 10, 4, 2, 4)
			Me.AddElementFieldInfo("OfferEntity", "Paymentschedule", GetType(System.String), False, False, False, True, 11, 100, 0, 0)
			' Each Counter... field mirrors an offer field above it with the same type and triple.
			' Countercashamount mirrors Cashamount, for example, so both sides of an offer share
			' one shape.
			Me.AddElementFieldInfo("OfferEntity", "Countercashamount", GetType(System.Decimal), False, False, False, True, 12, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Countermonthlypayment", GetType(System.Decimal), False, False, False, True, 13, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Counterinterestrate", GetType(System.Decimal), False, False, False, True, 14, 4, 2, 4)
			Me.AddElementFieldInfo("OfferEntity", "Counterpaymentschedule", GetType(System.String), False, False, False, True, 15, 100, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 16, 8, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 17, 8, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Updateuser", GetType(System.String), False, False, False, True, 18, 75, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Createuser", GetType(System.String), False, False, False, True, 19, 75, 0, 0)
			Me.AddElementFieldInfo("OfferEntity", "Downpayment", GetType(System.Decimal), False, False, False, True, 20, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Rentcredit", GetType(System.Decimal), False, False, False, True, 21, 8, 4, 8)
			Me.AddElementFieldInfo("OfferEntity", "Counterrentcredit", GetType(System.Decimal), False, False, False, True, 22, 8, 4, 8)
			' The non-nullable Int32 Discriminator sits at slot 23, the last slot the two offer
			' subtypes build on.
			Me.AddElementFieldInfo("OfferEntity", "Discriminator", GetType(System.Int32), False, False, False, False, 23, 4, 0, 0)
		End Sub
		''' <summary>Inits OffertemplateEntity's FieldInfo objects</summary>
		Private Sub InitOffertemplateEntityInfos()
		End Sub
		''' <summary>Inits OwnerFinanceBuyerScriptEntity's FieldInfo objects</summary>
		Private Sub InitOwnerFinanceBuyerScriptEntityInfos()
		End Sub
		''' <summary>Inits PrivateLenderScriptEntity's FieldInfo objects</summary>
		Private Sub InitPrivateLenderScriptEntityInfos()
		End Sub
		''' <summary>Inits PropertyEntity's FieldInfo objects</summary>
		Private Sub InitPropertyEntityInfos()
			' PropertyEntity owns slots 0 to 38. That count of 39 fields is where
			' BuyercriteriaEntity, ComparablepropertyEntity and PropertyleadEntity start
			' numbering, at slot 39.
			Me.AddElementFieldInfo("PropertyEntity", "Propertyid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Address", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "City", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "State", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Zip", GetType(System.String), False, False, False, True, 4, 20, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "County", GetType(System.String), False, False, False, True, 5, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Beds", GetType(System.Decimal), False, False, False, True, 6, 4, 2, 4)
			Me.AddElementFieldInfo("PropertyEntity", "Baths", GetType(System.Decimal), False, False, False, True, 7, 4, 2, 4)
			' Totalrooms shares the 4, 2, 4 decimal shape with Beds and Baths, while Lotsize and
			' Yearbuilt are kept as strings.
			Me.AddElementFieldInfo("PropertyEntity", "Totalrooms", GetType(System.Decimal), False, False, False, True, 8, 4, 2, 4)
			Me.AddElementFieldInfo("PropertyEntity", "Lotsize", GetType(System.String), False, False, False, True, 9, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Squarefeet", GetType(System.Decimal), False, False, False, True, 10, 8, 2, 8)
			Me.AddElementFieldInfo("PropertyEntity", "Garage", GetType(System.String), False, False, False, True, 11, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Foundation", GetType(System.String), False, False, False, True, 12, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Heating", GetType(System.String), False, False, False, True, 13, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Cooling", GetType(System.String), False, False, False, True, 14, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Style", GetType(System.String), False, False, False, True, 15, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Exterior", GetType(System.String), False, False, False, True, 16, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Yearbuilt", GetType(System.String), False, False, False, True, 17, 20, 0, 0)
			' Longitude and Latitiude are the only System.Single fields in this file, each length
			' 4. The name Latitiude is the lookup key and must be used as written.
			Me.AddElementFieldInfo("PropertyEntity", "Longitude", GetType(System.Single), False, False, False, True, 18, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Latitiude", GetType(System.Single), False, False, False, True, 19, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Propertytype", GetType(System.String), False, False, False, True, 20, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 21, 8, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 22, 8, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Updateuser", GetType(System.String), False, False, False, True, 23, 75, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Createuser", GetType(System.String), False, False, False, True, 24, 75, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Insurance", GetType(System.Decimal), False, False, False, True, 25, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyEntity", "Taxes", GetType(System.Decimal), False, False, False, True, 26, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyEntity", "Taxassessedvalue", GetType(System.Decimal), False, False, False, True, 27, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyEntity", "Salesprice", GetType(System.Decimal), False, False, False, True, 28, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyEntity", "Salesdate", GetType(System.DateTime), False, False, False, True, 29, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Mlsnumber", GetType(System.String), False, False, False, True, 30, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Daysonmarket", GetType(System.Int32), False, False, False, True, 31, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Legal", GetType(System.String), False, False, False, True, 32, 2147483647, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Directions", GetType(System.String), False, False, False, True, 33, 2147483647, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Listeddate", GetType(System.DateTime), False, False, False, True, 34, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Listedprice", GetType(System.Decimal), False, False, False, True, 35, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyEntity", "AssessorNumber", GetType(System.String), False, False, False, True, 36, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyEntity", "Fmv", GetType(System.Decimal), False, False, False, True, 37, 8, 4, 8)
			' Area is a nullable reference to AreaEntity and is the last base slot, 38.
			Me.AddElementFieldInfo("PropertyEntity", "Area", GetType(System.String), False, True, False, True, 38, 38, 0, 0)
		End Sub
		''' <summary>Inits PropertybuyerEntity's FieldInfo objects</summary>
		Private Sub InitPropertybuyerEntityInfos()
			' PropertybuyerEntity is keyed by the Buyer and PropertyLead pair. Its offer columns
			' repeat OfferEntity's types and decimal triples without a Counter... side.
			Me.AddElementFieldInfo("PropertybuyerEntity", "Buyer", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "PropertyLead", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Offeramount", GetType(System.Decimal), False, False, False, True, 6, 8, 4, 8)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Description", GetType(System.String), False, False, False, True, 7, 2147483647, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Propertyvalue", GetType(System.Decimal), False, False, False, True, 8, 8, 4, 8)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Offertype", GetType(System.String), False, False, False, True, 9, 100, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Cashamount", GetType(System.Decimal), False, False, False, True, 10, 8, 4, 8)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Monthlypayment", GetType(System.Decimal), False, False, False, True, 11, 8, 4, 8)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Interestrate", GetType(System.Decimal), False, False, False, True, 12, 4, 2, 4)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Paymentschedule", GetType(System.String), False, False, False, True, 13, 100, 0, 0)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Downpayment", GetType(System.Decimal), False, False, False, True, 14, 8, 4, 8)
			Me.AddElementFieldInfo("PropertybuyerEntity", "Rentcredit", GetType(System.Decimal), False, False, False, True, 15, 8, 4, 8)
		End Sub
		''' <summary>Inits PropertyChartEntity's FieldInfo objects</summary>
		Private Sub InitPropertyChartEntityInfos()
		End Sub
		''' <summary>Inits PropertycomparableEntity's FieldInfo objects</summary>
		Private Sub InitPropertycomparableEntityInfos()
			' PropertycomparableEntity is a pure link: two fields, both key and foreign key, and
			' no audit columns.
			Me.AddElementFieldInfo("PropertycomparableEntity", "Propertyid", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertycomparableEntity", "Comparableid", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
		End Sub
		''' <summary>Inits PropertycostestimateEntity's FieldInfo objects</summary>
		Private Sub InitPropertycostestimateEntityInfos()
			' PropertycostestimateEntity adds one nullable Propertylead reference at slot 10,
			' above EstimateEntity's ten slots. PropertyrepairestimateEntity does the same.
			Me.AddElementFieldInfo("PropertycostestimateEntity", "Propertylead", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits PropertyleadEntity's FieldInfo objects</summary>
		Private Sub InitPropertyleadEntityInfos()
			' PropertyleadEntity adds slots 39 to 55 above PropertyEntity's 0 to 38. Its key,
			' Propertyleadid, is what every Propertylead foreign key in this file refers to.
			Me.AddElementFieldInfo("PropertyleadEntity", "Propertyleadid", GetType(System.String), True, False, False, False, 39, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Leadtype", GetType(System.String), False, False, False, True, 40, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Status", GetType(System.String), False, False, False, True, 41, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Priority", GetType(System.String), False, False, False, True, 42, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Module", GetType(System.String), False, False, False, True, 43, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Purchasedate", GetType(System.DateTime), False, False, False, True, 44, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Vacant", GetType(System.String), False, False, False, True, 45, 50, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Askingprice", GetType(System.Decimal), False, False, False, True, 46, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyleadEntity", "Equity", GetType(System.Decimal), False, False, False, True, 47, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyleadEntity", "Shortsalefmv", GetType(System.Decimal), False, False, False, True, 48, 8, 4, 8)
			Me.AddElementFieldInfo("PropertyleadEntity", "Lockboxcode", GetType(System.String), False, False, False, True, 49, 100, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Casenumber", GetType(System.String), False, False, False, True, 50, 100, 0, 0)
			' Birdog and Agent are nullable references to the BirdogEntity and AgentEntity keys,
			' both length 38.
			Me.AddElementFieldInfo("PropertyleadEntity", "Birdog", GetType(System.String), False, True, False, True, 51, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Agent", GetType(System.String), False, True, False, True, 52, 38, 0, 0)
			' The three ...qty counts are nullable Int32, not decimals, so they hold whole numbers
			' only.
			Me.AddElementFieldInfo("PropertyleadEntity", "Windowqty", GetType(System.Int32), False, False, False, True, 53, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Doorqty", GetType(System.Int32), False, False, False, True, 54, 4, 0, 0)
			Me.AddElementFieldInfo("PropertyleadEntity", "Garagedoorqty", GetType(System.Int32), False, False, False, True, 55, 4, 0, 0)
		End Sub
		''' <summary>Inits PropertyownerEntity's FieldInfo objects</summary>
		Private Sub InitPropertyownerEntityInfos()
			' PropertyownerEntity pairs a Seller with a Propertyid through a two-part key. The
			' audit columns carry no key role.
			Me.AddElementFieldInfo("PropertyownerEntity", "Seller", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyownerEntity", "Propertyid", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyownerEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("PropertyownerEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("PropertyownerEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("PropertyownerEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
		End Sub
		''' <summary>Inits PropertypictureEntity's FieldInfo objects</summary>
		Private Sub InitPropertypictureEntityInfos()
			' PropertypictureEntity mirrors MaterialpictureEntity: its own key, one nullable
			' reference (here Propertyid), an unbounded Byte() picture, and the four audit fields.
			Me.AddElementFieldInfo("PropertypictureEntity", "Propertypictureid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Propertyid", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Picture", GetType(System.Byte()), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Createuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("PropertypictureEntity", "Updateuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
		End Sub
		''' <summary>Inits PropertyreminderEntity's FieldInfo objects</summary>
		Private Sub InitPropertyreminderEntityInfos()
			' PropertyreminderEntity links ReminderEntity and PropertyleadEntity through a
			' two-part key, the same shape as ContactreminderEntity.
			Me.AddElementFieldInfo("PropertyreminderEntity", "Reminder", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyreminderEntity", "Propertylead", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("PropertyreminderEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("PropertyreminderEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
		End Sub
		''' <summary>Inits PropertyrepairestimateEntity's FieldInfo objects</summary>
		Private Sub InitPropertyrepairestimateEntityInfos()
			' This entity adds a single nullable Propertylead reference at slot 10, identical in
			' shape to PropertycostestimateEntity's.
			Me.AddElementFieldInfo("PropertyrepairestimateEntity", "Propertylead", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
		End Sub
		''' <summary>Inits PropertyReportEntity's FieldInfo objects</summary>
		Private Sub InitPropertyReportEntityInfos()
		End Sub
		''' <summary>Inits PropertytrusteeEntity's FieldInfo objects</summary>
		Private Sub InitPropertytrusteeEntityInfos()
			' PropertytrusteeEntity is keyed by the Trustee and Propertyid pair and also stores a
			' Trustname of up to 100 characters.
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Trustee", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Propertyid", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Trustname", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("PropertytrusteeEntity", "Createuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
		End Sub
		''' <summary>Inits PurchaseofferEntity's FieldInfo objects</summary>
		Private Sub InitPurchaseofferEntityInfos()
			' PurchaseofferEntity adds one nullable Propertylead reference at slot 24, after
			' OfferEntity's 24 slots.
			Me.AddElementFieldInfo("PurchaseofferEntity", "Propertylead", GetType(System.String), False, True, False, True, 24, 38, 0, 0)
		End Sub
		''' <summary>Inits PurchasetemplateEntity's FieldInfo objects</summary>
		Private Sub InitPurchasetemplateEntityInfos()
		End Sub
		''' <summary>Inits RehabBuyerScriptEntity's FieldInfo objects</summary>
		Private Sub InitRehabBuyerScriptEntityInfos()
		End Sub
		''' <summary>Inits RehabReportEntity's FieldInfo objects</summary>
		Private Sub InitRehabReportEntityInfos()
		End Sub
		''' <summary>Inits ReminderEntity's FieldInfo objects</summary>
		Private Sub InitReminderEntityInfos()
			' ReminderEntity stores Startdate and Enddate with the 8-length date form, unlike most
			' calendar dates in this file. Recurrencepattern and Reminderinfo are unbounded
			' strings.
			Me.AddElementFieldInfo("ReminderEntity", "Reminderid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Enddate", GetType(System.DateTime), False, False, False, True, 1, 8, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Description", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Subject", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Recurrencepattern", GetType(System.String), False, False, False, True, 4, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Remindertype", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Reminderinfo", GetType(System.String), False, False, False, True, 7, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Status", GetType(System.Int32), False, False, False, True, 8, 4, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Label", GetType(System.Int32), False, False, False, True, 9, 4, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Location", GetType(System.String), False, False, False, True, 10, 75, 0, 0)
			' Eventtype and Allday are nullable Int32 values, so an all-day flag is stored as a
			' number rather than a Boolean.
			Me.AddElementFieldInfo("ReminderEntity", "Eventtype", GetType(System.Int32), False, False, False, True, 11, 4, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Allday", GetType(System.Int32), False, False, False, True, 12, 4, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 13, 8, 0, 0)
			Me.AddElementFieldInfo("ReminderEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 14, 8, 0, 0)
			' User is a 75-character string, the length of UserEntity.Userid, but it is registered
			' here without the foreign key flag. The base class sees it as a plain column.
			Me.AddElementFieldInfo("ReminderEntity", "User", GetType(System.String), False, False, False, True, 15, 75, 0, 0)
		End Sub
		''' <summary>Inits RepairEntity's FieldInfo objects</summary>
		Private Sub InitRepairEntityInfos()
			' RepairEntity registers Repairname at slot 0 and its key, Repairid, at slot 5. The
			' slot index, not the call order, decides position.
			Me.AddElementFieldInfo("RepairEntity", "Repairname", GetType(System.String), False, False, False, True, 0, 100, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Repairamount", GetType(System.Decimal), False, False, False, True, 1, 8, 4, 8)
			Me.AddElementFieldInfo("RepairEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			' Updatetimestamp is registered as Int16 with length 2 here, while the other entities
			' register it as DateTime. Code reading it has to use this entity's type.
			Me.AddElementFieldInfo("RepairEntity", "Updatetimestamp", GetType(System.Int16), False, False, False, True, 3, 2, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Repairdescription", GetType(System.String), False, False, False, True, 4, 2147483647, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Repairid", GetType(System.String), True, False, False, False, 5, 38, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Laborcost", GetType(System.Decimal), False, False, False, True, 6, 8, 4, 8)
			Me.AddElementFieldInfo("RepairEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 7, 4, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Enddate", GetType(System.DateTime), False, False, False, True, 8, 4, 0, 0)
			' Contractor and Propertylead are nullable references, so a repair can be recorded
			' before a contractor or lead is attached.
			Me.AddElementFieldInfo("RepairEntity", "Contractor", GetType(System.String), False, True, False, True, 9, 38, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Propertylead", GetType(System.String), False, True, False, True, 10, 38, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Status", GetType(System.Int32), False, False, False, True, 11, 4, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Label", GetType(System.Int32), False, False, False, True, 12, 4, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Repairtype", GetType(System.Int32), False, False, False, True, 13, 4, 0, 0)
			Me.AddElementFieldInfo("RepairEntity", "Inspectiondate", GetType(System.DateTime), False, False, False, True, 14, 4, 0, 0)
		End Sub
		''' <summary>Inits RepairbidEntity's FieldInfo objects</summary>
		Private Sub InitRepairbidEntityInfos()
			' RepairbidEntity uses Bidid as its key and refers to a contact and a repair through
			' nullable 38-character foreign keys.
			Me.AddElementFieldInfo("RepairbidEntity", "Bidid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Description", GetType(System.String), False, False, False, True, 1, 2147483647, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Contact", GetType(System.String), False, True, False, True, 6, 38, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Repair", GetType(System.String), False, True, False, True, 7, 38, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Bidamount", GetType(System.Decimal), False, False, False, True, 8, 8, 4, 8)
			Me.AddElementFieldInfo("RepairbidEntity", "Startdate", GetType(System.DateTime), False, False, False, True, 9, 4, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Enddate", GetType(System.DateTime), False, False, False, True, 10, 4, 0, 0)
			Me.AddElementFieldInfo("RepairbidEntity", "Submissiondate", GetType(System.DateTime), False, False, False, True, 11, 4, 0, 0)
		End Sub
		''' <summary>Inits RepairmaterialEntity's FieldInfo objects</summary>
		Private Sub InitRepairmaterialEntityInfos()
			' RepairmaterialEntity is keyed by the Repair and Material pair. Materialcost is a
			' 38-character string, not a decimal.
			Me.AddElementFieldInfo("RepairmaterialEntity", "Repair", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Material", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Deliverydate", GetType(System.DateTime), False, False, False, True, 2, 4, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Materialcost", GetType(System.String), False, False, False, True, 3, 38, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Invoicenumber", GetType(System.String), False, False, False, True, 4, 100, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Createuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			Me.AddElementFieldInfo("RepairmaterialEntity", "Updateuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
			' Quantity uses 8, 2, 8, two decimal places, unlike the 8, 4, 8 triple used for money
			' fields.
			Me.AddElementFieldInfo("RepairmaterialEntity", "Quantity", GetType(System.Decimal), False, False, False, True, 9, 8, 2, 8)
		End Sub
		''' <summary>Inits ReportEntity's FieldInfo objects</summary>
		Private Sub InitReportEntityInfos()
			' ReportEntity owns slots 0 to 8. The ...ReportEntity types with empty initializers
			' add no further slots here.
			Me.AddElementFieldInfo("ReportEntity", "Reportid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Name", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Description", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Reporttype", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Createuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("ReportEntity", "Updateuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			' Same shape as ChartEntity.Descriminator and TemplateEntity.Descriminator: a
			' non-nullable, one-character string at slot 8, spelled as it stands.
			Me.AddElementFieldInfo("ReportEntity", "Descriminator", GetType(System.String), False, False, False, False, 8, 1, 0, 0)
		End Sub
		''' <summary>Inits ResidenceEntity's FieldInfo objects</summary>
		Private Sub InitResidenceEntityInfos()
			' ResidenceEntity's key is named Residentid, used exactly as written. Contact is a
			' nullable reference at slot 6.
			Me.AddElementFieldInfo("ResidenceEntity", "Residentid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Address", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "City", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "State", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Zip", GetType(System.String), False, False, False, True, 4, 20, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "County", GetType(System.String), False, False, False, True, 5, 100, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Contact", GetType(System.String), False, True, False, True, 6, 38, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 7, 8, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 8, 8, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Createuser", GetType(System.String), False, False, False, True, 9, 75, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Updateuser", GetType(System.String), False, False, False, True, 10, 75, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Landlordname", GetType(System.String), False, False, False, True, 11, 100, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Landlordphone", GetType(System.String), False, False, False, True, 12, 25, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Landlordfax", GetType(System.String), False, False, False, True, 13, 25, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Yearslived", GetType(System.Decimal), False, False, False, True, 14, 8, 2, 8)
			Me.AddElementFieldInfo("ResidenceEntity", "Monthlypayment", GetType(System.Decimal), False, False, False, True, 15, 8, 4, 8)
			Me.AddElementFieldInfo("ResidenceEntity", "Landlordcontact", GetType(System.String), False, False, False, True, 16, 100, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Beginningdate", GetType(System.DateTime), False, False, False, True, 17, 4, 0, 0)
			Me.AddElementFieldInfo("ResidenceEntity", "Endingdate", GetType(System.DateTime), False, False, False, True, 18, 4, 0, 0)
			' Rental is the only System.Boolean field in this file, registered with length 4.
			Me.AddElementFieldInfo("ResidenceEntity", "Rental", GetType(System.Boolean), False, False, False, True, 19, 4, 0, 0)
		End Sub
		''' <summary>Inits RetailBuyerScriptEntity's FieldInfo objects</summary>
		Private Sub InitRetailBuyerScriptEntityInfos()
		End Sub
		''' <summary>Inits ScriptEntity's FieldInfo objects</summary>
		Private Sub InitScriptEntityInfos()
			' ScriptEntity owns slots 0 to 7, and the many ...ScriptEntity initializers add
			' nothing on top of them.
			Me.AddElementFieldInfo("ScriptEntity", "Scriptid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Scriptname", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
			Me.AddElementFieldInfo("ScriptEntity", "Category", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			' The non-nullable Int32 Discriminator is the last script slot, 7.
			Me.AddElementFieldInfo("ScriptEntity", "Discriminator", GetType(System.Int32), False, False, False, False, 7, 4, 0, 0)
		End Sub
		''' <summary>Inits SelectiontypeEntity's FieldInfo objects</summary>
		Private Sub InitSelectiontypeEntityInfos()
			' SelectiontypeEntity is keyed by the Selectioncategory and Selectionvalue pair.
			' Neither is a foreign key, so each distinct pair of strings, each up to 100
			' characters, forms one row.
			Me.AddElementFieldInfo("SelectiontypeEntity", "Selectioncategory", GetType(System.String), True, False, False, False, 0, 100, 0, 0)
			Me.AddElementFieldInfo("SelectiontypeEntity", "Selectionvalue", GetType(System.String), True, False, False, False, 1, 100, 0, 0)
			Me.AddElementFieldInfo("SelectiontypeEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("SelectiontypeEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
		End Sub
		''' <summary>Inits SellerEntity's FieldInfo objects</summary>
		Private Sub InitSellerEntityInfos()
			' SellerEntity adds slots 20 to 26 above ContactEntity. PropertyownerEntity.Seller
			' refers to Sellerid.
			Me.AddElementFieldInfo("SellerEntity", "Sellerid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Leadtype", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Status", GetType(System.String), False, False, False, True, 22, 75, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Sellingreason", GetType(System.String), False, False, False, True, 23, 2147483647, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Calldate", GetType(System.DateTime), False, False, False, True, 24, 4, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Sellby", GetType(System.String), False, False, False, True, 25, 100, 0, 0)
			Me.AddElementFieldInfo("SellerEntity", "Module", GetType(System.String), False, False, False, True, 26, 100, 0, 0)
		End Sub
		''' <summary>Inits SellerChartEntity's FieldInfo objects</summary>
		Private Sub InitSellerChartEntityInfos()
		End Sub
		''' <summary>Inits SellerReportEntity's FieldInfo objects</summary>
		Private Sub InitSellerReportEntityInfos()
		End Sub
		''' <summary>Inits SellerScriptEntity's FieldInfo objects</summary>
		Private Sub InitSellerScriptEntityInfos()
		End Sub
		''' <summary>Inits SellingtemplateEntity's FieldInfo objects</summary>
		Private Sub InitSellingtemplateEntityInfos()
		End Sub
		''' <summary>Inits ShortsalecomparableEntity's FieldInfo objects</summary>
		Private Sub InitShortsalecomparableEntityInfos()
			' ShortsalecomparableEntity links a property to a comparable through a two-part key,
			' both parts being foreign keys of length 38.
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Propertyid", GetType(System.String), True, True, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Comparable", GetType(System.String), True, True, False, False, 1, 38, 0, 0)
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 2, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 3, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Createuser", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("ShortsalecomparableEntity", "Updateuser", GetType(System.String), False, False, False, True, 5, 75, 0, 0)
		End Sub
		''' <summary>Inits ShortsaleformEntity's FieldInfo objects</summary>
		Private Sub InitShortsaleformEntityInfos()
			' Shortsale is a foreign key registered non-nullable, so each form row must reference
			' its parent. The key, Shortsaleformid, sits at slot 4.
			Me.AddElementFieldInfo("ShortsaleformEntity", "Shortsale", GetType(System.String), False, True, False, False, 0, 38, 0, 0)
			' Requirementname is a non-nullable string that is neither key nor foreign key. On
			' ShortsalerequirementEntity the same name is registered nullable.
			Me.AddElementFieldInfo("ShortsaleformEntity", "Requirementname", GetType(System.String), False, False, False, False, 1, 100, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Updateuser", GetType(System.String), False, False, False, True, 2, 75, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Createuser", GetType(System.String), False, False, False, True, 3, 75, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Shortsaleformid", GetType(System.String), True, False, False, False, 4, 38, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Datecompleted", GetType(System.DateTime), False, False, False, True, 5, 4, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 7, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsaleformEntity", "Note", GetType(System.String), False, False, False, True, 8, 2147483647, 0, 0)
		End Sub
		''' <summary>Inits ShortsalerequirementEntity's FieldInfo objects</summary>
		Private Sub InitShortsalerequirementEntityInfos()
			' ShortsalerequirementEntity puts its key at slot 2 and a nullable Lender reference at
			' slot 3. Filelocation is an unbounded string.
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Requirementname", GetType(System.String), False, False, False, True, 0, 100, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Description", GetType(System.String), False, False, False, True, 1, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Shortsalerequirementid", GetType(System.String), True, False, False, False, 2, 38, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Lender", GetType(System.String), False, True, False, True, 3, 38, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Filelocation", GetType(System.String), False, False, False, True, 4, 2147483647, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Updateuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			Me.AddElementFieldInfo("ShortsalerequirementEntity", "Createuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
		End Sub
		''' <summary>Inits ShortsaletemplateEntity's FieldInfo objects</summary>
		Private Sub InitShortsaletemplateEntityInfos()
		End Sub
		''' <summary>Inits SupplierEntity's FieldInfo objects</summary>
		Private Sub InitSupplierEntityInfos()
			' SupplierEntity adds two slots above ContactEntity: Companyname at 20, then its key
			' Supplierid at 21.
			Me.AddElementFieldInfo("SupplierEntity", "Companyname", GetType(System.String), False, False, False, True, 20, 100, 0, 0)
			Me.AddElementFieldInfo("SupplierEntity", "Supplierid", GetType(System.String), True, False, False, False, 21, 38, 0, 0)
		End Sub
		''' <summary>Inits SuppliermaterialEntity's FieldInfo objects</summary>
		Private Sub InitSuppliermaterialEntityInfos()
			' The key field here is named Suppliermaterial, not ...id. Supplier and Material are
			' nullable references, so the link row has its own identity rather than a two-part
			' key.
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Suppliermaterial", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Supplier", GetType(System.String), False, True, False, True, 1, 38, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Material", GetType(System.String), False, True, False, True, 2, 38, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Shippingdescription", GetType(System.String), False, False, False, True, 3, 2147483647, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Sku", GetType(System.String), False, False, False, True, 4, 75, 0, 0)
			' Costperunit repeats MaterialEntity.Costperunit's 8, 4, 8 triple, so a supplier's
			' price and a material's base price share one shape.
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Costperunit", GetType(System.Decimal), False, False, False, True, 5, 8, 4, 8)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Catalognumber", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 7, 8, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 8, 8, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Createuser", GetType(System.String), False, False, False, True, 9, 75, 0, 0)
			Me.AddElementFieldInfo("SuppliermaterialEntity", "Updateuser", GetType(System.String), False, False, False, True, 10, 75, 0, 0)
		End Sub
		''' <summary>Inits TeamEntity's FieldInfo objects</summary>
		Private Sub InitTeamEntityInfos()
			' TeamEntity adds slots 20 to 22 above ContactEntity's 20 fields.
			Me.AddElementFieldInfo("TeamEntity", "Teamid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("TeamEntity", "Profession", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
			Me.AddElementFieldInfo("TeamEntity", "Companyname", GetType(System.String), False, False, False, True, 22, 100, 0, 0)
		End Sub
		''' <summary>Inits TemplateEntity's FieldInfo objects</summary>
		Private Sub InitTemplateEntityInfos()
			' TemplateEntity owns slots 0 to 8. The ...templateEntity types and EnvelopeEntity,
			' whose initializers are empty, add no slots of their own.
			Me.AddElementFieldInfo("TemplateEntity", "Templateid", GetType(System.String), True, False, False, False, 0, 38, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Name", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Description", GetType(System.String), False, False, False, True, 2, 2147483647, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Templatetype", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Createuser", GetType(System.String), False, False, False, True, 6, 75, 0, 0)
			Me.AddElementFieldInfo("TemplateEntity", "Updateuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			' The non-nullable, one-character Descriminator string at slot 8 matches the same
			' field on ChartEntity and ReportEntity.
			Me.AddElementFieldInfo("TemplateEntity", "Descriminator", GetType(System.String), False, False, False, False, 8, 1, 0, 0)
		End Sub
		''' <summary>Inits TrusteeEntity's FieldInfo objects</summary>
		Private Sub InitTrusteeEntityInfos()
			' TrusteeEntity's key is named Propertytrusteeid and sits at slot 20, with Companyname
			' at 21, above ContactEntity's slots.
			Me.AddElementFieldInfo("TrusteeEntity", "Propertytrusteeid", GetType(System.String), True, False, False, False, 20, 38, 0, 0)
			Me.AddElementFieldInfo("TrusteeEntity", "Companyname", GetType(System.String), False, False, False, True, 21, 100, 0, 0)
		End Sub
		''' <summary>Inits UserEntity's FieldInfo objects</summary>
		Private Sub InitUserEntityInfos()
			' Userid is a 75-character string key. Every field typed as a user reference in this
			' file (EmailaccountEntity.User, LayoutEntity.User, UserpermissionEntity.User) uses
			' the same 75, as do the Createuser and Updateuser audit strings.
			Me.AddElementFieldInfo("UserEntity", "Userid", GetType(System.String), True, False, False, False, 0, 75, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Password", GetType(System.String), False, False, False, True, 1, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Companyname", GetType(System.String), False, False, False, True, 2, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Website", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 4, 8, 0, 0)
			' Createtimestamp on UserEntity is registered non-nullable, while Updatetimestamp and
			' the timestamps on other entities are nullable.
			Me.AddElementFieldInfo("UserEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, False, 5, 8, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Address", GetType(System.String), False, False, False, True, 6, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "City", GetType(System.String), False, False, False, True, 7, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "State", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Zip", GetType(System.String), False, False, False, True, 9, 20, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Phone", GetType(System.String), False, False, False, True, 10, 25, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Mobile", GetType(System.String), False, False, False, True, 11, 25, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Fax", GetType(System.String), False, False, False, True, 12, 25, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Email", GetType(System.String), False, False, False, True, 13, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Name", GetType(System.String), False, False, False, True, 14, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Firstname", GetType(System.String), False, False, False, True, 15, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Lastname", GetType(System.String), False, False, False, True, 16, 100, 0, 0)
			Me.AddElementFieldInfo("UserEntity", "Skin", GetType(System.String), False, False, False, True, 17, 100, 0, 0)
		End Sub
		''' <summary>Inits UserpermissionEntity's FieldInfo objects</summary>
		Private Sub InitUserpermissionEntityInfos()
			' UserFunction, up to 100 characters, is the sole primary key. So one permission row
			' exists per function value, and User at slot 4 is an ordinary nullable foreign key.
			Me.AddElementFieldInfo("UserpermissionEntity", "UserFunction", GetType(System.String), True, False, False, False, 0, 100, 0, 0)
			' Viewall, New and Open are one-character nullable strings, so each holds a single
			' character rather than a Boolean.
			Me.AddElementFieldInfo("UserpermissionEntity", "Viewall", GetType(System.String), False, False, False, True, 1, 1, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "New", GetType(System.String), False, False, False, True, 2, 1, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "Open", GetType(System.String), False, False, False, True, 3, 1, 0, 0)
			' User is a nullable 75-character foreign key matching UserEntity.Userid. The audit
			' fields that follow use the same lengths as on the other entities.
			Me.AddElementFieldInfo("UserpermissionEntity", "User", GetType(System.String), False, True, False, True, 4, 75, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "Createtimestamp", GetType(System.DateTime), False, False, False, True, 5, 8, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "Updatetimestamp", GetType(System.DateTime), False, False, False, True, 6, 8, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "Createuser", GetType(System.String), False, False, False, True, 7, 75, 0, 0)
			Me.AddElementFieldInfo("UserpermissionEntity", "Updateuser", GetType(System.String), False, False, False, True, 8, 75, 0, 0)
		End Sub
		''' <summary>Inits WorkEquityScriptEntity's FieldInfo objects</summary>
		Private Sub InitWorkEquityScriptEntityInfos()
		End Sub
		#End Region
	End Class
End Namespace
