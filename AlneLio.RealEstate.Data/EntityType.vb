''' <summary>Enumeration which defines the various types of elements in the model.</summary>
Public Enum EntityType
	' These values start at 0, otherwise the usage in the dispatcher code of generated code (e.g. AddNewEntity(entityType)) is messed up.
	ActivationEntity
	''' <summary>
	''' No explicit values are given, so each member is one more than the member above it:
	''' AgentEntity is 1 and AreaEntity is 3.
	''' </summary>
	AgentEntity
	AppinfoEntity
	AreaEntity
	AreacostestimateEntity
	ArearepairestimateEntity
	BirdogEntity
	BuyerEntity
	BuyerareaEntity
	BuyerChartEntity
	BuyercriteriaEntity
	BuyerofferEntity
	BuyerReportEntity
	CalllogEntity
	ChartEntity
	ComparableChartEntity
	ComparablepropertyEntity
	ComparableReportEntity
	ContactEntity
	ContactlocationsEntity
	ContactreminderEntity
	ContractorEntity
	DocumentEntity
	DoorknockerEntity
	DoorknockerscheduleEntity
	EmailaccountEntity
	EmploymentEntity
	EnvelopeEntity
	EstimateEntity
	FileEntity
	HardMoneyScriptEntity
	InvestmentEntity
	LandlordBuyerScriptEntity
	LayoutEntity
	LenderEntity
	LenderChartEntity
	LenderReportEntity
	LettercampaignEntity
	LetterrecipientEntity
	LetterscheduleEntity
	LettertemplateEntity
	LienEntity
	LoandocumentEntity
	LoanpacketEntity
	MailcampaignEntity
	MailcampaignletterEntity
	MarketingEntity
	MaterialEntity
	MaterialpictureEntity
	NoteEntity
	NoteBuyerScriptEntity
	OfferEntity
	OffertemplateEntity
	OwnerFinanceBuyerScriptEntity
	PrivateLenderScriptEntity
	''' <summary>
	''' Position alone fixes the number, so PropertyEntity is 55, and removing or reordering any
	''' member above it changes which member a stored or converted Integer maps to.
	''' </summary>
	PropertyEntity
	PropertybuyerEntity
	PropertyChartEntity
	PropertycomparableEntity
	PropertycostestimateEntity
	PropertyleadEntity
	PropertyownerEntity
	PropertypictureEntity
	PropertyreminderEntity
	PropertyrepairestimateEntity
	PropertyReportEntity
	PropertytrusteeEntity
	PurchaseofferEntity
	PurchasetemplateEntity
	RehabBuyerScriptEntity
	RehabReportEntity
	ReminderEntity
	RepairEntity
	RepairbidEntity
	RepairmaterialEntity
	ReportEntity
	ResidenceEntity
	RetailBuyerScriptEntity
	ScriptEntity
	SelectiontypeEntity
	SellerEntity
	SellerChartEntity
	SellerReportEntity
	SellerScriptEntity
	SellingtemplateEntity
	ShortsalecomparableEntity
	ShortsaleformEntity
	ShortsalerequirementEntity
	ShortsaletemplateEntity
	SupplierEntity
	SuppliermaterialEntity
	TeamEntity
	TemplateEntity
	TrusteeEntity
	UserEntity
	UserpermissionEntity
	''' <summary>
	''' Last member, with value 96; a member appended after it leaves every existing value
	''' unchanged, while one inserted earlier shifts every later value up by one.
	''' </summary>
	WorkEquityScriptEntity
End Enum
