' Turns an EntityType value into a new, empty entity by choosing the matching per-type factory and
' delegating to that factory's parameterless Create. Control runs in one pass: the Select Case
' chooses and constructs a factory, then the single return line calls Create on it. The enum value
' passed in therefore decides the concrete entity class. The class holds no fields and keeps no
' cache, so each call builds a fresh factory and a fresh entity and no call depends on another. A
' new entity type needs both an enum member and a Case here before this method can create it.
Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace FactoryClasses
	''' <summary>General Factory to create new empty entity objects.</summary>
	<Serializable()> _
	Public Class GeneralEntityFactory
		''' <summary>Creates a new, empty IEntity2 instance which will be of the type as specified by the parameter</summary>
		''' <param name="entityTypeToCreate">The entity type which has to be created.</param>
		''' <returns>A new, empty IEntity2 instance.</returns>
		Public Shared Function Create(entityTypeToCreate As EntityType) As IEntity2
			' Starts as Nothing and is set only by a matching Case. An EntityType value with no
			' Case below, such as an integer cast to the enum that matches no listed member,
			' leaves it Nothing, so the Create call at the end raises a NullReferenceException
			' instead of returning.
			Dim factoryToUse As IEntityFactory2 = Nothing
			' Each Case pairs an enum member with the factory class of the same name plus the
			' suffix Factory. Every pairing is written out by hand, so the order of the Cases
			' carries no meaning. The member and the factory must correspond for the returned
			' entity to have the requested type.
			Select Case entityTypeToCreate
				' A new factory instance is built on every call rather than reused. The factory
				' constructors shown, such as those for Trustee, User, Userpermission and
				' WorkEquityScript, only pass a name string and their own EntityType member to
				' EntityFactoryBase2.
				Case EntityType.ActivationEntity
					factoryToUse = new ActivationEntityFactory()
				Case EntityType.AgentEntity
					factoryToUse = new AgentEntityFactory()
				Case EntityType.AppinfoEntity
					factoryToUse = new AppinfoEntityFactory()
				Case EntityType.AreaEntity
					factoryToUse = new AreaEntityFactory()
				Case EntityType.AreacostestimateEntity
					factoryToUse = new AreacostestimateEntityFactory()
				Case EntityType.ArearepairestimateEntity
					factoryToUse = new ArearepairestimateEntityFactory()
				Case EntityType.BirdogEntity
					factoryToUse = new BirdogEntityFactory()
				Case EntityType.BuyerEntity
					factoryToUse = new BuyerEntityFactory()
				Case EntityType.BuyerareaEntity
					factoryToUse = new BuyerareaEntityFactory()
				Case EntityType.BuyerChartEntity
					factoryToUse = new BuyerChartEntityFactory()
				Case EntityType.BuyercriteriaEntity
					factoryToUse = new BuyercriteriaEntityFactory()
				Case EntityType.BuyerofferEntity
					factoryToUse = new BuyerofferEntityFactory()
				Case EntityType.BuyerReportEntity
					factoryToUse = new BuyerReportEntityFactory()
				Case EntityType.CalllogEntity
					factoryToUse = new CalllogEntityFactory()
				Case EntityType.ChartEntity
					factoryToUse = new ChartEntityFactory()
				Case EntityType.ComparableChartEntity
					factoryToUse = new ComparableChartEntityFactory()
				Case EntityType.ComparablepropertyEntity
					factoryToUse = new ComparablepropertyEntityFactory()
				Case EntityType.ComparableReportEntity
					factoryToUse = new ComparableReportEntityFactory()
				Case EntityType.ContactEntity
					factoryToUse = new ContactEntityFactory()
				Case EntityType.ContactlocationsEntity
					factoryToUse = new ContactlocationsEntityFactory()
				Case EntityType.ContactreminderEntity
					factoryToUse = new ContactreminderEntityFactory()
				Case EntityType.ContractorEntity
					factoryToUse = new ContractorEntityFactory()
				Case EntityType.DocumentEntity
					factoryToUse = new DocumentEntityFactory()
				Case EntityType.DoorknockerEntity
					factoryToUse = new DoorknockerEntityFactory()
				Case EntityType.DoorknockerscheduleEntity
					factoryToUse = new DoorknockerscheduleEntityFactory()
				Case EntityType.EmailaccountEntity
					factoryToUse = new EmailaccountEntityFactory()
				Case EntityType.EmploymentEntity
					factoryToUse = new EmploymentEntityFactory()
				Case EntityType.EnvelopeEntity
					factoryToUse = new EnvelopeEntityFactory()
				Case EntityType.EstimateEntity
					factoryToUse = new EstimateEntityFactory()
				Case EntityType.FileEntity
					factoryToUse = new FileEntityFactory()
				Case EntityType.HardMoneyScriptEntity
					factoryToUse = new HardMoneyScriptEntityFactory()
				Case EntityType.InvestmentEntity
					factoryToUse = new InvestmentEntityFactory()
				Case EntityType.LandlordBuyerScriptEntity
					factoryToUse = new LandlordBuyerScriptEntityFactory()
				Case EntityType.LayoutEntity
					factoryToUse = new LayoutEntityFactory()
				Case EntityType.LenderEntity
					factoryToUse = new LenderEntityFactory()
				Case EntityType.LenderChartEntity
					factoryToUse = new LenderChartEntityFactory()
				Case EntityType.LenderReportEntity
					factoryToUse = new LenderReportEntityFactory()
				Case EntityType.LettercampaignEntity
					factoryToUse = new LettercampaignEntityFactory()
				Case EntityType.LetterrecipientEntity
					factoryToUse = new LetterrecipientEntityFactory()
				Case EntityType.LetterscheduleEntity
					factoryToUse = new LetterscheduleEntityFactory()
				Case EntityType.LettertemplateEntity
					factoryToUse = new LettertemplateEntityFactory()
				Case EntityType.LienEntity
					factoryToUse = new LienEntityFactory()
				Case EntityType.LoandocumentEntity
					factoryToUse = new LoandocumentEntityFactory()
				Case EntityType.LoanpacketEntity
					factoryToUse = new LoanpacketEntityFactory()
				Case EntityType.MailcampaignEntity
					factoryToUse = new MailcampaignEntityFactory()
				Case EntityType.MailcampaignletterEntity
					factoryToUse = new MailcampaignletterEntityFactory()
				Case EntityType.MarketingEntity
					factoryToUse = new MarketingEntityFactory()
				Case EntityType.MaterialEntity
					factoryToUse = new MaterialEntityFactory()
				Case EntityType.MaterialpictureEntity
					factoryToUse = new MaterialpictureEntityFactory()
				Case EntityType.NoteEntity
					factoryToUse = new NoteEntityFactory()
				Case EntityType.NoteBuyerScriptEntity
					factoryToUse = new NoteBuyerScriptEntityFactory()
				Case EntityType.OfferEntity
					factoryToUse = new OfferEntityFactory()
				Case EntityType.OffertemplateEntity
					factoryToUse = new OffertemplateEntityFactory()
				Case EntityType.OwnerFinanceBuyerScriptEntity
					factoryToUse = new OwnerFinanceBuyerScriptEntityFactory()
				Case EntityType.PrivateLenderScriptEntity
					factoryToUse = new PrivateLenderScriptEntityFactory()
				Case EntityType.PropertyEntity
					factoryToUse = new PropertyEntityFactory()
				Case EntityType.PropertybuyerEntity
					factoryToUse = new PropertybuyerEntityFactory()
				Case EntityType.PropertyChartEntity
					factoryToUse = new PropertyChartEntityFactory()
				Case EntityType.PropertycomparableEntity
					factoryToUse = new PropertycomparableEntityFactory()
				Case EntityType.PropertycostestimateEntity
					factoryToUse = new PropertycostestimateEntityFactory()
				Case EntityType.PropertyleadEntity
					factoryToUse = new PropertyleadEntityFactory()
				Case EntityType.PropertyownerEntity
					factoryToUse = new PropertyownerEntityFactory()
				Case EntityType.PropertypictureEntity
					factoryToUse = new PropertypictureEntityFactory()
				Case EntityType.PropertyreminderEntity
					factoryToUse = new PropertyreminderEntityFactory()
				Case EntityType.PropertyrepairestimateEntity
					factoryToUse = new PropertyrepairestimateEntityFactory()
				Case EntityType.PropertyReportEntity
					factoryToUse = new PropertyReportEntityFactory()
				Case EntityType.PropertytrusteeEntity
					factoryToUse = new PropertytrusteeEntityFactory()
				Case EntityType.PurchaseofferEntity
					factoryToUse = new PurchaseofferEntityFactory()
				Case EntityType.PurchasetemplateEntity
					factoryToUse = new PurchasetemplateEntityFactory()
				Case EntityType.RehabBuyerScriptEntity
					factoryToUse = new RehabBuyerScriptEntityFactory()
				Case EntityType.RehabReportEntity
					factoryToUse = new RehabReportEntityFactory()
				Case EntityType.ReminderEntity
					factoryToUse = new ReminderEntityFactory()
				Case EntityType.RepairEntity
					factoryToUse = new RepairEntityFactory()
				Case EntityType.RepairbidEntity
					factoryToUse = new RepairbidEntityFactory()
				Case EntityType.RepairmaterialEntity
					factoryToUse = new RepairmaterialEntityFactory()
				Case EntityType.ReportEntity
					factoryToUse = new ReportEntityFactory()
				Case EntityType.ResidenceEntity
					factoryToUse = new ResidenceEntityFactory()
				Case EntityType.RetailBuyerScriptEntity
					factoryToUse = new RetailBuyerScriptEntityFactory()
				Case EntityType.ScriptEntity
					factoryToUse = new ScriptEntityFactory()
				Case EntityType.SelectiontypeEntity
					factoryToUse = new SelectiontypeEntityFactory()
				Case EntityType.SellerEntity
					factoryToUse = new SellerEntityFactory()
				Case EntityType.SellerChartEntity
					factoryToUse = new SellerChartEntityFactory()
				Case EntityType.SellerReportEntity
					factoryToUse = new SellerReportEntityFactory()
				Case EntityType.SellerScriptEntity
					factoryToUse = new SellerScriptEntityFactory()
				Case EntityType.SellingtemplateEntity
					factoryToUse = new SellingtemplateEntityFactory()
				Case EntityType.ShortsalecomparableEntity
					factoryToUse = new ShortsalecomparableEntityFactory()
				Case EntityType.ShortsaleformEntity
					factoryToUse = new ShortsaleformEntityFactory()
				Case EntityType.ShortsalerequirementEntity
					factoryToUse = new ShortsalerequirementEntityFactory()
				Case EntityType.ShortsaletemplateEntity
					factoryToUse = new ShortsaletemplateEntityFactory()
				Case EntityType.SupplierEntity
					factoryToUse = new SupplierEntityFactory()
				Case EntityType.SuppliermaterialEntity
					factoryToUse = new SuppliermaterialEntityFactory()
				Case EntityType.TeamEntity
					factoryToUse = new TeamEntityFactory()
				Case EntityType.TemplateEntity
					factoryToUse = new TemplateEntityFactory()
				' For EntityType.TrusteeEntity, the chosen TrusteeEntityFactory passes the name
				' "TrusteeEntity" and the same enum member to its base class. Its Create() returns
				' New TrusteeEntity(), and that object is what this method hands back to the
				' caller.
				Case EntityType.TrusteeEntity
					factoryToUse = new TrusteeEntityFactory()
				' UserEntityFactory follows the same pattern. Its constructor passes "UserEntity"
				' and EntityType.UserEntity to the base class, and the parameterless Create called
				' below yields New UserEntity() with no fields supplied.
				Case EntityType.UserEntity
					factoryToUse = new UserEntityFactory()
				' UserpermissionEntityFactory likewise yields New UserpermissionEntity() through
				' the Create call below. Unlike the Trustee and WorkEquityScript factories, it
				' does not override CreateHierarchyFields, but that has no effect here because
				' that method is never called on this path.
				Case EntityType.UserpermissionEntity
					factoryToUse = new UserpermissionEntityFactory()
				' This is the last Case in the list. WorkEquityScriptEntityFactory overrides
				' CreateHierarchyFields to build fields from InheritanceInfoProviderSingleton.
				' This method calls only the parameterless Create, so that hierarchy field setup
				' plays no part in the entity returned here.
				Case EntityType.WorkEquityScriptEntity
					factoryToUse = new WorkEquityScriptEntityFactory()

			End Select
			' Uses the parameterless Create overload on every path, so the caller receives an
			' entity built by its default constructor. The Create(fields) overload that each
			' factory also offers is never reached from here. A caller that needs an entity built
			' around an existing IEntityFields2 object has to construct the specific factory and
			' call that overload directly.
			return factoryToUse.Create()
		End Function
	End Class
End Namespace
