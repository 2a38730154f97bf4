' Builds the Firebird column map that LLBLGen's runtime reads to connect each named entity field
' to a database column, with its type, size and nullability. Construction runs Init once. Init
' sizes the inherited store with InitClass and then calls 97 private methods, one per entity. Each
' method registers its element with AddElementMapping and then each column with
' AddElementFieldMapping, in rising index order. All state lives in the inherited
' PersistenceInfoProviderBase, and these methods only add to it and never read it back. Several
' entity names share one table (CHART, REPORT, SCRIPT, TEMPLATE, ESTIMATE, OFFER), and many of
' them map no columns of their own.
Imports FirebirdSql.Data.FirebirdClient
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Firebird

	''' <summary>
	''' Holds the whole mapping for this data layer in the state inherited from
	''' PersistenceInfoProviderBase. Because the class is Friend, only code in this assembly can
	''' create it. Nothing here changes the mappings after construction, so one instance describes
	''' the schema for as long as it lives.
	''' </summary>
	Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase
		
		''' <summary>
		''' Fills every mapping before the constructor returns, so a caller never sees a half-built
		''' provider. A second instance repeats all 97 registrations from scratch, because nothing
		''' is cached or shared between instances.
		''' </summary>
		Friend Sub New()
			' Visual Basic requires the base constructor call to come first. The inherited store
			' therefore exists before Init calls InitClass and begins adding elements.
			MyBase.New()
			' Init must run inside the constructor. No other member of this class triggers it, so
			' an instance created without it would hold no mappings at all.
			Me.Init()
		End Sub

		''' <summary>
		''' Registers every entity in alphabetical order of entity name. No call reads what an
		''' earlier call wrote, so the order only decides the sequence in which elements enter the
		''' base store, not what each element contains.
		''' </summary>
		Private Sub Init()
			' 97 is the number of Init...EntityMappings calls that follow, from Activation through
			' WorkEquityScript. When an entity is added, add its call and raise this number by one
			' (for example, to 98). When one is removed, lower it, so the size given to the base
			' store always matches the number of elements registered.
			MyBase.InitClass(97)
			' ACTIVATION is the only table here whose mapping is mostly Binary columns: four of
			' its six fields come back as Byte arrays.
			InitActivationEntityMappings()
			InitAgentEntityMappings()
			InitAppinfoEntityMappings()
			InitAreaEntityMappings()
			' These two calls register two entity names that each map a single AREA column in the
			' ESTIMATE table, in addition to EstimateEntity's own mapping of that table.
			InitAreacostestimateEntityMappings()
			InitArearepairestimateEntityMappings()
			InitBirdogEntityMappings()
			InitBuyerEntityMappings()
			InitBuyerareaEntityMappings()
			' This is the first of five entity names that map the CHART table with zero fields.
			' ChartEntity, registered further down, carries all of CHART's columns.
			InitBuyerChartEntityMappings()
			InitBuyercriteriaEntityMappings()
			InitBuyerofferEntityMappings()
			InitBuyerReportEntityMappings()
			InitCalllogEntityMappings()
			InitChartEntityMappings()
			InitComparableChartEntityMappings()
			InitComparablepropertyEntityMappings()
			InitComparableReportEntityMappings()
			InitContactEntityMappings()
			InitContactlocationsEntityMappings()
			InitContactreminderEntityMappings()
			InitContractorEntityMappings()
			InitDocumentEntityMappings()
			InitDoorknockerEntityMappings()
			InitDoorknockerscheduleEntityMappings()
			InitEmailaccountEntityMappings()
			InitEmploymentEntityMappings()
			InitEnvelopeEntityMappings()
			' EstimateEntity maps the full ESTIMATE table, including its non-nullable
			' Discriminator column. Four other entity names in this list each add one column in
			' that same table.
			InitEstimateEntityMappings()
			InitFileEntityMappings()
			InitHardMoneyScriptEntityMappings()
			InitInvestmentEntityMappings()
			InitLandlordBuyerScriptEntityMappings()
			InitLayoutEntityMappings()
			InitLenderEntityMappings()
			InitLenderChartEntityMappings()
			InitLenderReportEntityMappings()
			InitLettercampaignEntityMappings()
			InitLetterrecipientEntityMappings()
			InitLetterscheduleEntityMappings()
			InitLettertemplateEntityMappings()
			InitLienEntityMappings()
			InitLoandocumentEntityMappings()
			InitLoanpacketEntityMappings()
			InitMailcampaignEntityMappings()
			InitMailcampaignletterEntityMappings()
			InitMarketingEntityMappings()
			InitMaterialEntityMappings()
			InitMaterialpictureEntityMappings()
			InitNoteEntityMappings()
			InitNoteBuyerScriptEntityMappings()
			InitOfferEntityMappings()
			InitOffertemplateEntityMappings()
			InitOwnerFinanceBuyerScriptEntityMappings()
			InitPrivateLenderScriptEntityMappings()
			' PropertyEntity has 39 fields, the second-largest mapping after LienEntity's 72.
			InitPropertyEntityMappings()
			InitPropertybuyerEntityMappings()
			InitPropertyChartEntityMappings()
			InitPropertycomparableEntityMappings()
			InitPropertycostestimateEntityMappings()
			InitPropertyleadEntityMappings()
			InitPropertyownerEntityMappings()
			InitPropertypictureEntityMappings()
			InitPropertyreminderEntityMappings()
			InitPropertyrepairestimateEntityMappings()
			InitPropertyReportEntityMappings()
			InitPropertytrusteeEntityMappings()
			' PurchaseofferEntity and BuyerofferEntity both map columns of the OFFER table that
			' OfferEntity also maps. Changing one column's definition means checking all three
			' methods.
			InitPurchaseofferEntityMappings()
			InitPurchasetemplateEntityMappings()
			InitRehabBuyerScriptEntityMappings()
			InitRehabReportEntityMappings()
			InitReminderEntityMappings()
			InitRepairEntityMappings()
			InitRepairbidEntityMappings()
			InitRepairmaterialEntityMappings()
			InitReportEntityMappings()
			InitResidenceEntityMappings()
			InitRetailBuyerScriptEntityMappings()
			InitScriptEntityMappings()
			InitSelectiontypeEntityMappings()
			InitSellerEntityMappings()
			InitSellerChartEntityMappings()
			InitSellerReportEntityMappings()
			InitSellerScriptEntityMappings()
			InitSellingtemplateEntityMappings()
			InitShortsalecomparableEntityMappings()
			InitShortsaleformEntityMappings()
			InitShortsalerequirementEntityMappings()
			InitShortsaletemplateEntityMappings()
			InitSupplierEntityMappings()
			InitSuppliermaterialEntityMappings()
			InitTeamEntityMappings()
			InitTemplateEntityMappings()
			InitTrusteeEntityMappings()
			InitUserEntityMappings()
			InitUserpermissionEntityMappings()
			' This is the last of the 97 calls. Its position must stay inside Init, because no
			' other path registers WorkEquityScriptEntity.
			InitWorkEquityScriptEntityMappings()

		End Sub

		''' <summary>
		''' Registers the six ACTIVATION columns. MODULENAME is the only non-nullable column, so it
		''' is the one value every row must supply. Four field names are longer than their column
		''' names (ActivationDate reads ACTIVATIOND, ActivationTrialPeriod reads ACTIVATIONTP). Code
		''' addresses the field name, while generated SQL uses the column name given here. Renaming
		''' a field in code therefore leaves the column untouched, as long as the third argument
		''' stays the same.
		''' </summary>
		Private Sub InitActivationEntityMappings()
			' The arguments are entity name, catalog, schema, table and field count. Every entity
			' in this file uses catalog ALNELIO and schema Default, so only the table and the
			' count differ. The count must equal the number of field mappings that follow, here
			' six, with indexes 0 to 5.
			MyBase.AddElementMapping("ActivationEntity", "ALNELIO", "Default", "ACTIVATION", 6)
			' After the entity and field names come the column name, the nullable flag, the
			' Firebird type, then length, scale and precision, an identity flag with its sequence
			' name, a type converter, the .NET type and the field index. Every field in this file
			' passes False and String.Empty for the identity pair, so no value is generated
			' through a sequence. Every field except ResidenceEntity's RENTAL passes Nothing for
			' the converter.
			MyBase.AddElementFieldMapping("ActivationEntity", "ModuleName", "MODULENAME", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' A Firebird DATE holds a day with no time of day, so only the date part of the
			' DateTime is stored. Columns that need the time use TimeStamp with length 8 instead.
			MyBase.AddElementFieldMapping("ActivationEntity", "ActivationDate", "ACTIVATIOND", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			' Length 2147483647 is Int32.MaxValue, so the mapping sets no practical size cap on
			' this Binary column, and values come back as Byte arrays. Nothing in this code gives
			' a meaning to the bytes.
			MyBase.AddElementFieldMapping("ActivationEntity", "ActivationModule", "ACTIVATIONM", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 2)
			MyBase.AddElementFieldMapping("ActivationEntity", "ActivationType", "ACTIVATIONT", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 3)
			MyBase.AddElementFieldMapping("ActivationEntity", "ActivationTrialPeriod", "ACTIVATIONTP", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 4)
			MyBase.AddElementFieldMapping("ActivationEntity", "ActivationEmail", "ACTIVATIONE", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 5)
		End Sub

		''' <summary>
		''' Registers two AGENT columns. AGENTID is Char 38 and non-nullable. PropertyleadEntity's
		''' AGENT column uses the same Char 38 width, so a stored AGENTID value fits there
		''' unchanged. COMPANYNAME allows 75 characters, fewer than the 100 that most other
		''' COMPANYNAME columns in this file allow.
		''' </summary>
		Private Sub InitAgentEntityMappings()
			MyBase.AddElementMapping("AgentEntity", "ALNELIO", "Default", "AGENT", 2)
			MyBase.AddElementFieldMapping("AgentEntity", "Agentid", "AGENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("AgentEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Registers APPINFO as name and value columns. The field PropertyName reads the column
		''' PROPERTY, a non-nullable VarChar 200 that every row must fill. VALUE is a Text column
		''' with length Int32.MaxValue, so its content has no practical size limit, unlike the
		''' 200-character name.
		''' </summary>
		Private Sub InitAppinfoEntityMappings()
			MyBase.AddElementMapping("AppinfoEntity", "ALNELIO", "Default", "APPINFO", 2)
			MyBase.AddElementFieldMapping("AppinfoEntity", "PropertyName", "PROPERTY", False, FbDbType.VarChar, 200, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("AppinfoEntity", "Value", "VALUE", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Maps the 25 columns of AREA with indexes 0 to 24. The id column AREAID comes last, at
		''' index 24, which shows that a field's index is its place in this list and not a key
		''' position. Most columns are nullable, so an area row can be saved with only AREAID
		''' filled. The Year field is VarChar 20, so years are stored as text, not numbers.
		''' </summary>
		Private Sub InitAreaEntityMappings()
			MyBase.AddElementMapping("AreaEntity", "ALNELIO", "Default", "AREA", 25)
			MyBase.AddElementFieldMapping("AreaEntity", "Areaname", "AREANAME", True, FbDbType.VarChar, 200, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("AreaEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("AreaEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			' Length 8, scale 4, precision 8 records up to eight digits, four of them after the
			' decimal point. A rent of 1250.5 is held as 1250.5000, and 9999.9999 is the largest
			' value these numbers allow.
			MyBase.AddElementFieldMapping("AreaEntity", "Onebedrent", "ONEBEDRENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 3)
			MyBase.AddElementFieldMapping("AreaEntity", "Twobedrent", "TWOBEDRENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 4)
			MyBase.AddElementFieldMapping("AreaEntity", "Threebedrent", "THREEBEDRENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 5)
			MyBase.AddElementFieldMapping("AreaEntity", "Fourbedrent", "FOURBEDRENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("AreaEntity", "Fivebedrent", "FIVEBEDRENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 7)
			MyBase.AddElementFieldMapping("AreaEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("AreaEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("AreaEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 10)
			MyBase.AddElementFieldMapping("AreaEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 11)
			MyBase.AddElementFieldMapping("AreaEntity", "Averagesalary", "AVERAGESALARY", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 12)
			' DAYSONMARKET is a plain Integer, while most other numeric AREA columns are Decimal.
			' A fractional day count has no place here.
			MyBase.AddElementFieldMapping("AreaEntity", "Daysonmarket", "DAYSONMARKET", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 13)
			MyBase.AddElementFieldMapping("AreaEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			' Length 4, scale 2, precision 4 allows two digits after the point and four in total.
			' A value of 2.5 is held as 2.50, and 99.99 is the largest value these numbers allow.
			MyBase.AddElementFieldMapping("AreaEntity", "Beds", "BEDS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 15)
			MyBase.AddElementFieldMapping("AreaEntity", "Baths", "BATHS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 16)
			' Squarefeet keeps scale 2 with precision 8, so 1850.75 fits but a third fractional
			' digit does not.
			MyBase.AddElementFieldMapping("AreaEntity", "Squarefeet", "SQUAREFEET", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 17)
			' Year is text (VarChar 20), so sorting or comparing it works on characters: "2005"
			' sorts after "1999", but "999" would sort after "2005".
			MyBase.AddElementFieldMapping("AreaEntity", "Year", "YEAR", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 18)
			MyBase.AddElementFieldMapping("AreaEntity", "Averageprice", "AVERAGEPRICE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 19)
			MyBase.AddElementFieldMapping("AreaEntity", "Propertytype", "PROPERTYTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 20)
			MyBase.AddElementFieldMapping("AreaEntity", "Insurance", "INSURANCE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 21)
			MyBase.AddElementFieldMapping("AreaEntity", "Taxes", "TAXES", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 22)
			MyBase.AddElementFieldMapping("AreaEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 23)
			' AREAID is the only non-nullable AREA column. It is Char 38, the width that other
			' tables' AREA reference columns (BUYERAREA, CONTACTLOCATIONS, PROPERTY) also use.
			MyBase.AddElementFieldMapping("AreaEntity", "Areaid", "AREAID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 24)
		End Sub

		''' <summary>
		''' Maps a single field in the ESTIMATE table, so the count is 1 and the only index is 0.
		''' The field name is Area_ with a trailing underscore, while the column is AREA. The other
		''' ESTIMATE columns are mapped under EstimateEntity.
		''' </summary>
		Private Sub InitAreacostestimateEntityMappings()
			MyBase.AddElementMapping("AreacostestimateEntity", "ALNELIO", "Default", "ESTIMATE", 1)
			' Area_ is nullable, so an ESTIMATE row saved through another entity name can leave
			' AREA empty.
			MyBase.AddElementFieldMapping("AreacostestimateEntity", "Area_", "AREA", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		End Sub

		''' <summary>
		''' Maps the same AREA column of ESTIMATE as AreacostestimateEntity, under the same field
		''' name Area_. Both entity names therefore read and write one shared column, and a value
		''' stored through either shows through the other.
		''' </summary>
		Private Sub InitArearepairestimateEntityMappings()
			MyBase.AddElementMapping("ArearepairestimateEntity", "ALNELIO", "Default", "ESTIMATE", 1)
			MyBase.AddElementFieldMapping("ArearepairestimateEntity", "Area_", "AREA", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		End Sub

		''' <summary>
		''' Registers three BIRDOG columns. BIRDOGID is Char 38 and non-nullable, matching the width
		''' of PropertyleadEntity's BIRDOG column. REPID and REPPASSWORD are plain nullable VarChar
		''' 100 text columns, and nothing in this mapping converts or transforms their values.
		''' </summary>
		Private Sub InitBirdogEntityMappings()
			MyBase.AddElementMapping("BirdogEntity", "ALNELIO", "Default", "BIRDOG", 3)
			MyBase.AddElementFieldMapping("BirdogEntity", "Birdogid", "BIRDOGID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("BirdogEntity", "Repid", "REPID", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("BirdogEntity", "Reppassword", "REPPASSWORD", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
		End Sub

		''' <summary>
		''' Maps 17 BUYER columns, indexes 0 to 16. Only BUYERID and DISCRIMINATOR are non-nullable,
		''' so those two are the values every BUYER row must carry. Money columns use scale 4,
		''' except Propertyamount, which uses scale 2. Socialsecurity and Creditscore are stored as
		''' text, not numbers.
		''' </summary>
		Private Sub InitBuyerEntityMappings()
			MyBase.AddElementMapping("BuyerEntity", "ALNELIO", "Default", "BUYER", 17)
			MyBase.AddElementFieldMapping("BuyerEntity", "Buyerid", "BUYERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("BuyerEntity", "Pricerange", "PRICERANGE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 1)
			MyBase.AddElementFieldMapping("BuyerEntity", "Downpayment", "DOWNPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 2)
			MyBase.AddElementFieldMapping("BuyerEntity", "Socialsecurity", "SOCIALSECURITY", True, FbDbType.VarChar, 50, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("BuyerEntity", "Creditscore", "CREDITSCORE", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("BuyerEntity", "Fundingtype", "FUNDINGTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("BuyerEntity", "Monthlyincome", "MONTHLYINCOME", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("BuyerEntity", "Monthlypayment", "MONTHLYPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 7)
			MyBase.AddElementFieldMapping("BuyerEntity", "Incometype", "INCOMETYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("BuyerEntity", "Leadtype", "LEADTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("BuyerEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("BuyerEntity", "Mincashflow", "MINCASHFLOW", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 11)
			' Scale 2 keeps two fractional digits, so 1000.125 cannot be held exactly here,
			' although it could in the scale-4 columns of the same table.
			MyBase.AddElementFieldMapping("BuyerEntity", "Propertyamount", "PROPERTYAMOUNT", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 12)
			' Moveindate is a DATE, so only the day is kept.
			MyBase.AddElementFieldMapping("BuyerEntity", "Moveindate", "MOVEINDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 13)
			MyBase.AddElementFieldMapping("BuyerEntity", "Worktype", "WORKTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("BuyerEntity", "Minimumprofit", "MINIMUMPROFIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 15)
			' DISCRIMINATOR is a non-nullable Integer at the last index, 16. Every insert into
			' BUYER must therefore supply a number for it.
			MyBase.AddElementFieldMapping("BuyerEntity", "Discriminator", "DISCRIMINATOR", False, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 16)
		End Sub

		''' <summary>
		''' Maps BUYERAREA as a pairing of two non-nullable Char 38 columns, BUYERCRITERIA at index
		''' 0 and AREA at index 3, with create and update timestamps between them. Unlike many
		''' tables here, it has no CREATEUSER or UPDATEUSER columns.
		''' </summary>
		Private Sub InitBuyerareaEntityMappings()
			MyBase.AddElementMapping("BuyerareaEntity", "ALNELIO", "Default", "BUYERAREA", 4)
			MyBase.AddElementFieldMapping("BuyerareaEntity", "Buyercriteria", "BUYERCRITERIA", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("BuyerareaEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("BuyerareaEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("BuyerareaEntity", "Area", "AREA", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
		End Sub

		''' <summary>
		''' Registers BuyerChartEntity on the CHART table with a field count of 0. Every CHART
		''' column is mapped under ChartEntity, so this entity name adds no column of its own.
		''' </summary>
		Private Sub InitBuyerChartEntityMappings()
			MyBase.AddElementMapping("BuyerChartEntity", "ALNELIO", "Default", "CHART", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps two BUYERCRITERIA columns. BUYERCRITERIAID at index 1 is the non-nullable one.
		''' BUYER at index 0 is nullable, so a criteria row can exist without a buyer.
		''' BuyerareaEntity's BUYERCRITERIA column has the same Char 38 width.
		''' </summary>
		Private Sub InitBuyercriteriaEntityMappings()
			MyBase.AddElementMapping("BuyercriteriaEntity", "ALNELIO", "Default", "BUYERCRITERIA", 2)
			MyBase.AddElementFieldMapping("BuyercriteriaEntity", "Buyer", "BUYER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("BuyercriteriaEntity", "Buyercriteriaid", "BUYERCRITERIAID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Adds PROPERTYLEAD and CONTACT from the OFFER table under the name BuyerofferEntity.
		''' PurchaseofferEntity also maps PROPERTYLEAD in OFFER under the same field name, so both
		''' names reach one column. The rest of OFFER is mapped under OfferEntity.
		''' </summary>
		Private Sub InitBuyerofferEntityMappings()
			MyBase.AddElementMapping("BuyerofferEntity", "ALNELIO", "Default", "OFFER", 2)
			MyBase.AddElementFieldMapping("BuyerofferEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("BuyerofferEntity", "Contact", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Registers BuyerReportEntity on REPORT with no columns. REPORT's columns are mapped under
		''' ReportEntity.
		''' </summary>
		Private Sub InitBuyerReportEntityMappings()
			MyBase.AddElementMapping("BuyerReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps the nine CALLLOG columns. CALL is a Text column with length Int32.MaxValue, so a
		''' call's text has no practical size limit. CALLDATE keeps only the day, while the two
		''' timestamps keep the time as well. Only CALLLOGID is non-nullable.
		''' </summary>
		Private Sub InitCalllogEntityMappings()
			MyBase.AddElementMapping("CalllogEntity", "ALNELIO", "Default", "CALLLOG", 9)
			MyBase.AddElementFieldMapping("CalllogEntity", "Calllogid", "CALLLOGID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("CalllogEntity", "Call", "CALL", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("CalllogEntity", "Calldate", "CALLDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("CalllogEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("CalllogEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("CalllogEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("CalllogEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("CalllogEntity", "Lien", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("CalllogEntity", "Lien_", "LIEN", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Maps the nine CHART columns. Five other entity names (BuyerChart, ComparableChart,
		''' LenderChart, PropertyChart, SellerChart) are registered on CHART with no fields, so
		''' their rows share these columns. Only CHARTID and DESCRIMINATOR are non-nullable.
		''' </summary>
		Private Sub InitChartEntityMappings()
			MyBase.AddElementMapping("ChartEntity", "ALNELIO", "Default", "CHART", 9)
			MyBase.AddElementFieldMapping("ChartEntity", "Chartid", "CHARTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ChartEntity", "Name", "NAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ChartEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ChartEntity", "Charttype", "CHARTTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ChartEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("ChartEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("ChartEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("ChartEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' DESCRIMINATOR is Char 1, so each row stores exactly one character here. REPORT and
			' TEMPLATE use the same Char 1 column, while SCRIPT, ESTIMATE, OFFER, BUYER and LENDER
			' use an Integer DISCRIMINATOR instead.
			MyBase.AddElementFieldMapping("ChartEntity", "Descriminator", "DESCRIMINATOR", False, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Registers ComparableChartEntity on CHART with no fields of its own.
		''' </summary>
		Private Sub InitComparableChartEntityMappings()
			MyBase.AddElementMapping("ComparableChartEntity", "ALNELIO", "Default", "CHART", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps three COMPARABLEPROPERTY columns. DATESOLD keeps only the day, and PRICESOLD keeps
		''' four fractional digits. Only COMPARABLEPROPERTYID is non-nullable, so a comparable can
		''' be stored before its sale date or price is known.
		''' </summary>
		Private Sub InitComparablepropertyEntityMappings()
			MyBase.AddElementMapping("ComparablepropertyEntity", "ALNELIO", "Default", "COMPARABLEPROPERTY", 3)
			MyBase.AddElementFieldMapping("ComparablepropertyEntity", "Comparablepropertyid", "COMPARABLEPROPERTYID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ComparablepropertyEntity", "Datesold", "DATESOLD", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("ComparablepropertyEntity", "Pricesold", "PRICESOLD", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 2)
		End Sub

		''' <summary>
		''' Registers ComparableReportEntity on REPORT with no fields of its own.
		''' </summary>
		Private Sub InitComparableReportEntityMappings()
			MyBase.AddElementMapping("ComparableReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps 20 CONTACT columns. Only CONTACTID is non-nullable. Phone-type columns (PHONE, FAX,
		''' WORKPHONE, MOBILE) allow 25 characters, and addresses, emails and names allow 100. Both
		''' a combined name and separate FIRSTNAME and LASTNAME columns exist, and this mapping does
		''' nothing to keep them in step.
		''' </summary>
		Private Sub InitContactEntityMappings()
			MyBase.AddElementMapping("ContactEntity", "ALNELIO", "Default", "CONTACT", 20)
			MyBase.AddElementFieldMapping("ContactEntity", "Contactid", "CONTACTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' The field Name reads the column FULLNAME. UserEntity follows the same pattern, so
			' code using Name on either entity reaches FULLNAME.
			MyBase.AddElementFieldMapping("ContactEntity", "Name", "FULLNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ContactEntity", "Address", "ADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ContactEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ContactEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ContactEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("ContactEntity", "County", "COUNTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("ContactEntity", "Phone", "PHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("ContactEntity", "Fax", "FAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("ContactEntity", "Workphone", "WORKPHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("ContactEntity", "Mobile", "MOBILE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("ContactEntity", "Email", "EMAIL", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("ContactEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 12)
			MyBase.AddElementFieldMapping("ContactEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 13)
			MyBase.AddElementFieldMapping("ContactEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("ContactEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("ContactEntity", "Firstname", "FIRSTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("ContactEntity", "Lastname", "LASTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 17)
			MyBase.AddElementFieldMapping("ContactEntity", "Website", "WEBSITE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 18)
			' MARKETING is a nullable Char 38 column, the same width as MARKETINGID in
			' MarketingEntity, so a contact need not point at any marketing row.
			MyBase.AddElementFieldMapping("ContactEntity", "Marketing", "MARKETING", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 19)
		End Sub

		''' <summary>
		''' Maps CONTACTLOCATIONS as two non-nullable Char 38 columns, CONTACT at index 0 and AREA
		''' at index 3, with only timestamps between. Saving a row requires both references.
		''' </summary>
		Private Sub InitContactlocationsEntityMappings()
			MyBase.AddElementMapping("ContactlocationsEntity", "ALNELIO", "Default", "CONTACTLOCATIONS", 4)
			MyBase.AddElementFieldMapping("ContactlocationsEntity", "Contact", "CONTACT", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ContactlocationsEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("ContactlocationsEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("ContactlocationsEntity", "Area", "AREA", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
		End Sub

		''' <summary>
		''' Maps CONTACTREMINDER as non-nullable REMINDER and CONTACT columns plus two timestamps.
		''' ReminderEntity's own id column is called ID, not REMINDERID, so the REMINDER column here
		''' holds values of that ID column.
		''' </summary>
		Private Sub InitContactreminderEntityMappings()
			MyBase.AddElementMapping("ContactreminderEntity", "ALNELIO", "Default", "CONTACTREMINDER", 4)
			MyBase.AddElementFieldMapping("ContactreminderEntity", "Reminder", "REMINDER", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ContactreminderEntity", "Contact", "CONTACT", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ContactreminderEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("ContactreminderEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
		End Sub

		''' <summary>
		''' Maps five CONTRACTOR columns. Only CONTRACTORID is non-nullable. RepairEntity's
		''' CONTRACTOR column uses the same Char 38 width.
		''' </summary>
		Private Sub InitContractorEntityMappings()
			MyBase.AddElementMapping("ContractorEntity", "ALNELIO", "Default", "CONTRACTOR", 5)
			MyBase.AddElementFieldMapping("ContractorEntity", "Contractorid", "CONTRACTORID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ContractorEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ContractorEntity", "Contractortype", "CONTRACTORTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ContractorEntity", "Leadtype", "LEADTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ContractorEntity", "Licensenumber", "LICENSENUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
		End Sub

		''' <summary>
		''' Maps four DOCUMENT columns. FILE is Binary with no practical size cap and comes back as
		''' a Byte array. FILETYPE allows only 10 characters, so a longer type name does not fit.
		''' DATECREATED keeps only the day.
		''' </summary>
		Private Sub InitDocumentEntityMappings()
			MyBase.AddElementMapping("DocumentEntity", "ALNELIO", "Default", "DOCUMENT", 4)
			MyBase.AddElementFieldMapping("DocumentEntity", "Documentid", "DOCUMENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("DocumentEntity", "File", "FILE", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 1)
			MyBase.AddElementFieldMapping("DocumentEntity", "Filetype", "FILETYPE", True, FbDbType.VarChar, 10, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("DocumentEntity", "Datecreated", "DATECREATED", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
		End Sub

		''' <summary>
		''' Maps three DOORKNOCKER columns. DOORKNOCKERID is the non-nullable one, and its Char 38
		''' width matches the DOORKNOCKER column of DoorknockerscheduleEntity.
		''' </summary>
		Private Sub InitDoorknockerEntityMappings()
			MyBase.AddElementMapping("DoorknockerEntity", "ALNELIO", "Default", "DOORKNOCKER", 3)
			MyBase.AddElementFieldMapping("DoorknockerEntity", "Doorknockerid", "DOORKNOCKERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("DoorknockerEntity", "Repid", "REPID", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("DoorknockerEntity", "Password", "PASSWORD", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
		End Sub

		''' <summary>
		''' Maps 11 DOORKNOCKERSCHEDULE columns. Only SCHEDULEID is non-nullable. DOORKNOCKER and
		''' PROPERTY are nullable Char 38 references, so a schedule can exist without either.
		''' SCHEDULEDATE keeps the day only, while the two timestamps keep the time.
		''' </summary>
		Private Sub InitDoorknockerscheduleEntityMappings()
			MyBase.AddElementMapping("DoorknockerscheduleEntity", "ALNELIO", "Default", "DOORKNOCKERSCHEDULE", 11)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Scheduleid", "SCHEDULEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Doorknocker", "DOORKNOCKER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Property", "PROPERTY", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Subject", "SUBJECT", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Scheduledate", "SCHEDULEDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			' STATUS and LABEL are plain Integers, and nothing in this mapping limits which
			' numbers they take. ReminderEntity and RepairEntity carry columns of the same names
			' and type.
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Status", "STATUS", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 9)
			MyBase.AddElementFieldMapping("DoorknockerscheduleEntity", "Label", "LABEL", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 10)
		End Sub

		''' <summary>
		''' Maps five EMAILACCOUNT columns. The non-nullable column is EMAIL, a VarChar 100 text
		''' address, rather than a Char 38 id. USER allows 75 characters, the same width as USERID
		''' in UserEntity. POP3 and SMTP are plain text of up to 100 characters.
		''' </summary>
		Private Sub InitEmailaccountEntityMappings()
			MyBase.AddElementMapping("EmailaccountEntity", "ALNELIO", "Default", "EMAILACCOUNT", 5)
			MyBase.AddElementFieldMapping("EmailaccountEntity", "Email", "EMAIL", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("EmailaccountEntity", "User", "USER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("EmailaccountEntity", "Emailpassword", "EMAILPASSWORD", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("EmailaccountEntity", "Pop3", "POP3", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("EmailaccountEntity", "Smtp", "SMTP", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
		End Sub

		''' <summary>
		''' Maps 18 EMPLOYMENT columns. Only EMPLOYMENTID is non-nullable. STARTDATE and ENDDATE
		''' keep the day only. Yearsemployed has scale 2, so 3.5 years is held as 3.50, and 99.99 is
		''' the largest value it allows.
		''' </summary>
		Private Sub InitEmploymentEntityMappings()
			MyBase.AddElementMapping("EmploymentEntity", "ALNELIO", "Default", "EMPLOYMENT", 18)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Employmentid", "EMPLOYMENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Address", "ADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("EmploymentEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("EmploymentEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Phone", "PHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Fax", "FAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 8)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 9)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Startdate", "STARTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 12)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Enddate", "ENDDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 13)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Monthlyincome", "MONTHLYINCOME", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 14)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Position", "POSITION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			' This reference column is named CONTACTID, while most other tables name their contact
			' reference CONTACT. A query joining on it must use CONTACTID.
			MyBase.AddElementFieldMapping("EmploymentEntity", "ContactId", "CONTACTID", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("EmploymentEntity", "Yearsemployed", "YEARSEMPLOYED", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 17)
		End Sub

		''' <summary>
		''' Registers EnvelopeEntity on TEMPLATE with no fields. TEMPLATE's columns are mapped under
		''' TemplateEntity.
		''' </summary>
		Private Sub InitEnvelopeEntityMappings()
			MyBase.AddElementMapping("EnvelopeEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps the ten ESTIMATE columns. Four other entity names (Areacostestimate,
		''' Arearepairestimate, Propertycostestimate, Propertyrepairestimate) each add one more
		''' column from this same table. Only ESTIMATEID and DISCRIMINATOR are non-nullable.
		''' </summary>
		Private Sub InitEstimateEntityMappings()
			MyBase.AddElementMapping("EstimateEntity", "ALNELIO", "Default", "ESTIMATE", 10)
			MyBase.AddElementFieldMapping("EstimateEntity", "Estimateid", "ESTIMATEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("EstimateEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("EstimateEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("EstimateEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("EstimateEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("EstimateEntity", "Estimatename", "ESTIMATENAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("EstimateEntity", "Action", "ACTION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("EstimateEntity", "Estimatetype", "ESTIMATETYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' AMOUNT keeps four fractional digits, so 1200.5 is held as 1200.5000.
			MyBase.AddElementFieldMapping("EstimateEntity", "Amount", "AMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			' DISCRIMINATOR is a non-nullable Integer at index 9, the last of the ten. Every
			' ESTIMATE row must carry a number here, whichever entity name saved it.
			MyBase.AddElementFieldMapping("EstimateEntity", "Discriminator", "DISCRIMINATOR", False, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 9)
		End Sub

		''' <summary>
		''' Maps 11 FILE columns. CONTACT, LIEN, PROPERTY and REPAIR are all nullable Char 38
		''' references, so one file row may point at any mix of them or at none. Only FILEID is
		''' non-nullable.
		''' </summary>
		Private Sub InitFileEntityMappings()
			MyBase.AddElementMapping("FileEntity", "ALNELIO", "Default", "FILE", 11)
			MyBase.AddElementFieldMapping("FileEntity", "Fileid", "FILEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("FileEntity", "Filename", "FILENAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("FileEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("FileEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("FileEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("FileEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("FileEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("FileEntity", "Contact", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("FileEntity", "Lien", "LIEN", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("FileEntity", "Property", "PROPERTY", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("FileEntity", "Repair", "REPAIR", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
		End Sub

		''' <summary>
		''' Registers HardMoneyScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitHardMoneyScriptEntityMappings()
			MyBase.AddElementMapping("HardMoneyScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps eight INVESTMENT columns. PRIVATELENDER is a nullable Char 38 reference, AMOUNT
		''' keeps four fractional digits, and INVESTMENTTYPE is free text of up to 100 characters.
		''' Only INVESTMENTID is non-nullable.
		''' </summary>
		Private Sub InitInvestmentEntityMappings()
			MyBase.AddElementMapping("InvestmentEntity", "ALNELIO", "Default", "INVESTMENT", 8)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Investmentid", "INVESTMENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Privatelender", "PRIVATELENDER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Amount", "AMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 2)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("InvestmentEntity", "Investmenttype", "INVESTMENTTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>
		''' Registers LandlordBuyerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitLandlordBuyerScriptEntityMappings()
			MyBase.AddElementMapping("LandlordBuyerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps three LAYOUT columns. Both LAYOUTNAME and USER are non-nullable VarChar 75, so a
		''' row is told apart by a name and a user value rather than by a Char 38 id. LAYOUTDATA is
		''' Binary with no practical size cap and comes back as a Byte array.
		''' </summary>
		Private Sub InitLayoutEntityMappings()
			MyBase.AddElementMapping("LayoutEntity", "ALNELIO", "Default", "LAYOUT", 3)
			MyBase.AddElementFieldMapping("LayoutEntity", "Layoutname", "LAYOUTNAME", False, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LayoutEntity", "User", "USER", False, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LayoutEntity", "Layoutdata", "LAYOUTDATA", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 2)
		End Sub

		''' <summary>
		''' Maps 31 LENDER columns, indexes 0 to 30. Only LENDERID and DISCRIMINATOR are
		''' non-nullable. Several columns (PROPERTYTYPES, DEALTYPES, LENDINGAREA, CREDITTYPES and
		''' others) are Text with length Int32.MaxValue, so they can hold long lists. Rates such as
		''' MAXLTV, POINTS, YIELD and ITV use scale 2.
		''' </summary>
		Private Sub InitLenderEntityMappings()
			MyBase.AddElementMapping("LenderEntity", "ALNELIO", "Default", "LENDER", 31)
			MyBase.AddElementFieldMapping("LenderEntity", "Lenderid", "LENDERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LenderEntity", "Fundingtime", "FUNDINGTIME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			' Length 4, scale 2, precision 4 allows values up to 99.99. For example, 80 is held as
			' 80.00.
			MyBase.AddElementFieldMapping("LenderEntity", "Maxltv", "MAXLTV", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 2)
			MyBase.AddElementFieldMapping("LenderEntity", "Fmvdetermination", "FMVDETERMINATION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("LenderEntity", "Propertytypes", "PROPERTYTYPES", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("LenderEntity", "Dealtypes", "DEALTYPES", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("LenderEntity", "Loanterm", "LOANTERM", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("LenderEntity", "Lendingarea", "LENDINGAREA", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("LenderEntity", "Documentation", "DOCUMENTATION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("LenderEntity", "Minloanamount", "MINLOANAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 9)
			MyBase.AddElementFieldMapping("LenderEntity", "Maxloanamount", "MAXLOANAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 10)
			MyBase.AddElementFieldMapping("LenderEntity", "Lienpositions", "LIENPOSITIONS", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("LenderEntity", "Approvaltime", "APPROVALTIME", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			MyBase.AddElementFieldMapping("LenderEntity", "Website", "WEBSITE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			MyBase.AddElementFieldMapping("LenderEntity", "Credittypes", "CREDITTYPES", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("LenderEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("LenderEntity", "Prepaymentpenalty", "PREPAYMENTPENALTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("LenderEntity", "Points", "POINTS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 17)
			MyBase.AddElementFieldMapping("LenderEntity", "Paymenttype", "PAYMENTTYPE", True, FbDbType.VarChar, 50, 0, 0, False, String.Empty, Nothing, GetType(System.String), 18)
			' Minficoscore is a Decimal with scale 2, while Ficoscore further down is a plain
			' Integer. The same kind of score is read back as System.Decimal from one column and
			' System.Int32 from the other.
			MyBase.AddElementFieldMapping("LenderEntity", "Minficoscore", "MINFICOSCORE", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 19)
			MyBase.AddElementFieldMapping("LenderEntity", "Interestrate", "INTERESTRATE", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 20)
			MyBase.AddElementFieldMapping("LenderEntity", "Notetypes", "NOTETYPES", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 21)
			MyBase.AddElementFieldMapping("LenderEntity", "Yield", "YIELD", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 22)
			MyBase.AddElementFieldMapping("LenderEntity", "Itv", "ITV", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 23)
			MyBase.AddElementFieldMapping("LenderEntity", "Privatetype", "PRIVATETYPE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 24)
			MyBase.AddElementFieldMapping("LenderEntity", "Ficoscore", "FICOSCORE", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 25)
			MyBase.AddElementFieldMapping("LenderEntity", "Grosssalary", "GROSSSALARY", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 26)
			MyBase.AddElementFieldMapping("LenderEntity", "Socialsecurity", "SOCIALSECURITY", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 27)
			MyBase.AddElementFieldMapping("LenderEntity", "Advisortypes", "ADVISORTYPES", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 28)
			MyBase.AddElementFieldMapping("LenderEntity", "Leadtype", "LEADTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 29)
			' DISCRIMINATOR is the non-nullable Integer at index 30, the last of the 31 fields.
			MyBase.AddElementFieldMapping("LenderEntity", "Discriminator", "DISCRIMINATOR", False, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 30)
		End Sub

		''' <summary>
		''' Registers LenderChartEntity on CHART with no fields of its own.
		''' </summary>
		Private Sub InitLenderChartEntityMappings()
			MyBase.AddElementMapping("LenderChartEntity", "ALNELIO", "Default", "CHART", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers LenderReportEntity on REPORT with no fields of its own.
		''' </summary>
		Private Sub InitLenderReportEntityMappings()
			MyBase.AddElementMapping("LenderReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps seven LETTERCAMPAIGN columns. STARTDATE keeps the day only, and CAMPAIGNNAME allows
		''' 100 characters. LetterscheduleEntity's LETTERCAMPAIGN column uses the same Char 38 width
		''' as LETTERCAMPAIGNID.
		''' </summary>
		Private Sub InitLettercampaignEntityMappings()
			MyBase.AddElementMapping("LettercampaignEntity", "ALNELIO", "Default", "LETTERCAMPAIGN", 7)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Lettercampaignid", "LETTERCAMPAIGNID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Startdate", "STARTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("LettercampaignEntity", "Campaignname", "CAMPAIGNNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Maps six LETTERRECIPIENT columns. LETTERSCHEDULE and CONTACT are both non-nullable, so a
		''' recipient row can only be saved with both references set. The remaining four columns are
		''' audit timestamps and users.
		''' </summary>
		Private Sub InitLetterrecipientEntityMappings()
			MyBase.AddElementMapping("LetterrecipientEntity", "ALNELIO", "Default", "LETTERRECIPIENT", 6)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Letterschedule", "LETTERSCHEDULE", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Contact", "CONTACT", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("LetterrecipientEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
		End Sub

		''' <summary>
		''' Maps eight LETTERSCHEDULE columns. Code must use the field name Sheduledate, exactly as
		''' spelled, to reach SHEDULEDATE. Only LETTERSCHEDULEID is non-nullable. LETTERTEMPLATE and
		''' LETTERCAMPAIGN are nullable Char 38 references. Both date columns keep the day only.
		''' </summary>
		Private Sub InitLetterscheduleEntityMappings()
			MyBase.AddElementMapping("LetterscheduleEntity", "ALNELIO", "Default", "LETTERSCHEDULE", 8)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Letterscheduleid", "LETTERSCHEDULEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Lettertemplate", "LETTERTEMPLATE", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Sheduledate", "SHEDULEDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Lettercampaign", "LETTERCAMPAIGN", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("LetterscheduleEntity", "Printdate", "PRINTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
		End Sub

		''' <summary>
		''' Registers LettertemplateEntity on TEMPLATE with no fields of its own.
		''' </summary>
		Private Sub InitLettertemplateEntityMappings()
			MyBase.AddElementMapping("LettertemplateEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps the 72 LIEN columns, indexes 0 to 71, the largest mapping in this file. The columns
		''' fall into groups: loan terms, auction results, recording data, attorney details, a
		''' payment address, offer and payoff figures, and a block of LOSSMITIGATION contact
		''' details. Only LIENID is non-nullable, so any of the other 71 may be left empty.
		''' </summary>
		Private Sub InitLienEntityMappings()
			MyBase.AddElementMapping("LienEntity", "ALNELIO", "Default", "LIEN", 72)
			MyBase.AddElementFieldMapping("LienEntity", "Lienid", "LIENID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LienEntity", "Lender", "LENDER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LienEntity", "Startdate", "STARTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("LienEntity", "Lienposition", "LIENPOSITION", True, FbDbType.VarChar, 50, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			' Lien amounts keep four fractional digits, like most money columns here.
			MyBase.AddElementFieldMapping("LienEntity", "Lienamount", "LIENAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 4)
			MyBase.AddElementFieldMapping("LienEntity", "Loancost", "LOANCOST", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 5)
			MyBase.AddElementFieldMapping("LienEntity", "Prepaypenalty", "PREPAYPENALTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentamount", "PAYMENTAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 7)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentschedule", "PAYMENTSCHEDULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("LienEntity", "Paymenttype", "PAYMENTTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			' INTERESTRATE allows two fractional digits with precision 4, so 6.375 cannot be held
			' exactly but 6.38 can.
			MyBase.AddElementFieldMapping("LienEntity", "Interestrate", "INTERESTRATE", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 10)
			MyBase.AddElementFieldMapping("LienEntity", "Balloonamount", "BALLOONAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 11)
			MyBase.AddElementFieldMapping("LienEntity", "Balloondate", "BALLOONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 12)
			MyBase.AddElementFieldMapping("LienEntity", "Recordingdate", "RECORDINGDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 13)
			MyBase.AddElementFieldMapping("LienEntity", "Loantype", "LOANTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("LienEntity", "Bpocontact", "BPOCONTACT", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("LienEntity", "Bpoamount", "BPOAMOUNT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("LienEntity", "Auctionamount", "AUCTIONAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 17)
			MyBase.AddElementFieldMapping("LienEntity", "Auctiondate", "AUCTIONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 18)
			MyBase.AddElementFieldMapping("LienEntity", "Auctionwinnername", "AUCTIONWINNERNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 19)
			MyBase.AddElementFieldMapping("LienEntity", "Auctionwinningamount", "AUCTIONWINNINGAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 20)
			MyBase.AddElementFieldMapping("LienEntity", "Bookliber", "BOOKLIBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 21)
			MyBase.AddElementFieldMapping("LienEntity", "Bookpage", "BOOKPAGE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 22)
			MyBase.AddElementFieldMapping("LienEntity", "Redemptiondate", "REDEMPTIONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 23)
			MyBase.AddElementFieldMapping("LienEntity", "Loannumber", "LOANNUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 24)
			MyBase.AddElementFieldMapping("LienEntity", "Nod", "NOD", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 25)
			MyBase.AddElementFieldMapping("LienEntity", "Arrearsamount", "ARREARSAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 26)
			' PROPERTYLEAD is a nullable Char 38 reference. RepairEntity, LoanpacketEntity and the
			' OFFER and ESTIMATE mappings carry columns of the same name and width.
			MyBase.AddElementFieldMapping("LienEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 27)
			' In this table Loanterm is Text with no practical size limit, while LenderEntity's
			' Loanterm is VarChar 100. The same field name has a different column type in each
			' table.
			MyBase.AddElementFieldMapping("LienEntity", "Loanterm", "LOANTERM", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 28)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneycasenumber", "ATTORNEYCASENUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 29)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneydivision", "ATTORNEYDIVISION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 30)
			MyBase.AddElementFieldMapping("LienEntity", "Bpocontactphone", "BPOCONTACTPHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 31)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneycontact", "ATTORNEYCONTACT", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 32)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyemail", "ATTORNEYEMAIL", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 33)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentaddress", "PAYMENTADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 34)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentcity", "PAYMENTCITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 35)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentstate", "PAYMENTSTATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 36)
			MyBase.AddElementFieldMapping("LienEntity", "Paymentzip", "PAYMENTZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 37)
			MyBase.AddElementFieldMapping("LienEntity", "Phone", "PHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 38)
			MyBase.AddElementFieldMapping("LienEntity", "Fax", "FAX", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 39)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyfirm", "ATTORNEYFIRM", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 40)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyaddress", "ATTORNEYADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 41)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneystate", "ATTORNEYSTATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 42)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyzip", "ATTORNEYZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 43)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneycity", "ATTORNEYCITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 44)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyphone", "ATTORNEYPHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 45)
			MyBase.AddElementFieldMapping("LienEntity", "Attorneyfax", "ATTORNEYFAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 46)
			' Indexes 47 to 50 hold the audit columns, placed in the middle of the list rather
			' than at its end. A field's index follows its place in this method, not any grouping.
			MyBase.AddElementFieldMapping("LienEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 47)
			MyBase.AddElementFieldMapping("LienEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 48)
			MyBase.AddElementFieldMapping("LienEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 49)
			MyBase.AddElementFieldMapping("LienEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 50)
			MyBase.AddElementFieldMapping("LienEntity", "Datecollected", "DATECOLLECTED", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 51)
			MyBase.AddElementFieldMapping("LienEntity", "Discountamount", "DISCOUNTAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 52)
			MyBase.AddElementFieldMapping("LienEntity", "Payoffamount", "PAYOFFAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 53)
			MyBase.AddElementFieldMapping("LienEntity", "Offerdescription", "OFFERDESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 54)
			MyBase.AddElementFieldMapping("LienEntity", "Payoffdate", "PAYOFFDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 55)
			MyBase.AddElementFieldMapping("LienEntity", "Acceptancedate", "ACCEPTANCEDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 56)
			MyBase.AddElementFieldMapping("LienEntity", "Counteroffer", "COUNTEROFFER", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 57)
			MyBase.AddElementFieldMapping("LienEntity", "Submitteddate", "SUBMITTEDDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 58)
			MyBase.AddElementFieldMapping("LienEntity", "Counterdate", "COUNTERDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 59)
			' The LOSSMITIGATION columns at indexes 60 to 71 repeat the usual address and phone
			' widths: 100 for names and streets, 75 for state, 20 for zip, 25 for phone numbers.
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationfullname", "LOSSMITIGATIONFULLNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 60)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationaddress", "LOSSMITIGATIONADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 61)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationcity", "LOSSMITIGATIONCITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 62)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationstate", "LOSSMITIGATIONSTATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 63)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationzip", "LOSSMITIGATIONZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 64)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationcounty", "LOSSMITIGATIONCOUNTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 65)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationphone", "LOSSMITIGATIONPHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 66)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationfax", "LOSSMITIGATIONFAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 67)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationmobile", "LOSSMITIGATIONMOBILE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 68)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationemail", "LOSSMITIGATIONEMAIL", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 69)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationfirstname", "LOSSMITIGATIONFIRSTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 70)
			MyBase.AddElementFieldMapping("LienEntity", "Lossmitigationlastname", "LOSSMITIGATIONLASTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 71)
		End Sub

		''' <summary>
		''' Maps eight LOANDOCUMENT columns. The non-nullable LOANDOCUMENTID sits last at index 7.
		''' LOANPACKET is a nullable Char 38 reference, so a document can be stored without a
		''' packet. NOTE is Text with no practical size limit.
		''' </summary>
		Private Sub InitLoandocumentEntityMappings()
			MyBase.AddElementMapping("LoandocumentEntity", "ALNELIO", "Default", "LOANDOCUMENT", 8)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Loanpacket", "LOANPACKET", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Documentname", "DOCUMENTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Note", "NOTE", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("LoandocumentEntity", "Loandocumentid", "LOANDOCUMENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>
		''' Maps 16 LOANPACKET columns. TEAM, BUYER and PROPERTYLEAD are nullable Char 38
		''' references. Only LOANPACKETID is non-nullable.
		''' </summary>
		Private Sub InitLoanpacketEntityMappings()
			MyBase.AddElementMapping("LoanpacketEntity", "ALNELIO", "Default", "LOANPACKET", 16)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Loanpacketid", "LOANPACKETID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Team", "TEAM", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Buyer", "BUYER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Datecompleted", "DATECOMPLETED", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			' Datesubmitted is a TimeStamp and keeps the time of day, while Datecompleted and
			' Datepurchased are DATEs and keep only the day.
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Datesubmitted", "DATESUBMITTED", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Note", "NOTE", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Datepurchased", "DATEPURCHASED", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 10)
			' Purchase, down payment and appraisal amounts all keep four fractional digits.
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Purchaseamount", "PURCHASEAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 11)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Downpayment", "DOWNPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 12)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Appraisalamount", "APPRAISALAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 13)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Appraisaldate", "APPRAISALDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 14)
			MyBase.AddElementFieldMapping("LoanpacketEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
		End Sub

		''' <summary>
		''' Maps seven MAILCAMPAIGN columns. NAME allows 100 characters, and DESCRIPTION is Text
		''' with no practical size limit. Only MAILCAMPAIGNID is non-nullable.
		''' </summary>
		Private Sub InitMailcampaignEntityMappings()
			MyBase.AddElementMapping("MailcampaignEntity", "ALNELIO", "Default", "MAILCAMPAIGN", 7)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Mailcampaignid", "MAILCAMPAIGNID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Name", "NAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("MailcampaignEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Maps eight MAILCAMPAIGNLETTER columns. Three are non-nullable: MAILCAMPAIGN,
		''' LETTERTEMPLATE and MAILCAMPAIGNLETTERID at index 7. MAILDAYS is an Integer, so a day
		''' count is stored as a whole number.
		''' </summary>
		Private Sub InitMailcampaignletterEntityMappings()
			MyBase.AddElementMapping("MailcampaignletterEntity", "ALNELIO", "Default", "MAILCAMPAIGNLETTER", 8)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Mailcampaign", "MAILCAMPAIGN", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Lettertemplate", "LETTERTEMPLATE", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Maildays", "MAILDAYS", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 2)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("MailcampaignletterEntity", "Mailcampaignletterid", "MAILCAMPAIGNLETTERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>
		''' Maps seven MARKETING columns. CAMPAIGNPRICE keeps four fractional digits, and only
		''' MARKETINGID is non-nullable. ContactEntity's MARKETING column has the same Char 38
		''' width.
		''' </summary>
		Private Sub InitMarketingEntityMappings()
			MyBase.AddElementMapping("MarketingEntity", "ALNELIO", "Default", "MARKETING", 7)
			MyBase.AddElementFieldMapping("MarketingEntity", "Marketingid", "MARKETINGID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("MarketingEntity", "Marketingname", "MARKETINGNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("MarketingEntity", "Campaignprice", "CAMPAIGNPRICE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 2)
			MyBase.AddElementFieldMapping("MarketingEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("MarketingEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("MarketingEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("MarketingEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
		End Sub

		''' <summary>
		''' Maps 12 MATERIAL columns. SPECIFICATION and DESCRIPTION are Text with no practical size
		''' limit. NAME allows 200 characters. COSTPERUNIT keeps four fractional digits. Only
		''' MATERIALID is non-nullable.
		''' </summary>
		Private Sub InitMaterialEntityMappings()
			MyBase.AddElementMapping("MaterialEntity", "ALNELIO", "Default", "MATERIAL", 12)
			MyBase.AddElementFieldMapping("MaterialEntity", "Materialid", "MATERIALID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("MaterialEntity", "Costperunit", "COSTPERUNIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 1)
			MyBase.AddElementFieldMapping("MaterialEntity", "Modelnumber", "MODELNUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("MaterialEntity", "Upc", "UPC", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("MaterialEntity", "Specification", "SPECIFICATION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("MaterialEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("MaterialEntity", "Name", "NAME", True, FbDbType.VarChar, 200, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("MaterialEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("MaterialEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 8)
			MyBase.AddElementFieldMapping("MaterialEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("MaterialEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("MaterialEntity", "Category", "CATEGORY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
		End Sub

		''' <summary>
		''' Maps seven MATERIALPICTURE columns. PICTURE is Binary with no practical size cap and
		''' comes back as a Byte array. MATERIAL is a nullable reference, so a picture row can exist
		''' without a material.
		''' </summary>
		Private Sub InitMaterialpictureEntityMappings()
			MyBase.AddElementMapping("MaterialpictureEntity", "ALNELIO", "Default", "MATERIALPICTURE", 7)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Materialpictureid", "MATERIALPICTUREID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Material", "MATERIAL", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Picture", "PICTURE", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 2)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("MaterialpictureEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Maps 11 NOTE columns. CONTACT, PROPERTY, REPAIR and LIEN are nullable Char 38
		''' references, so one note may point at several parents or none. NOTE is Text with no
		''' practical size limit, and NOTEDATE keeps the day only.
		''' </summary>
		Private Sub InitNoteEntityMappings()
			MyBase.AddElementMapping("NoteEntity", "ALNELIO", "Default", "NOTE", 11)
			MyBase.AddElementFieldMapping("NoteEntity", "Noteid", "NOTEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("NoteEntity", "Note", "NOTE", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("NoteEntity", "Notedate", "NOTEDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("NoteEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("NoteEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("NoteEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("NoteEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("NoteEntity", "Contact", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' The field Propertyid reads the column PROPERTY. Several link tables in this file
			' follow the same pattern.
			MyBase.AddElementFieldMapping("NoteEntity", "Propertyid", "PROPERTY", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("NoteEntity", "Repair", "REPAIR", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("NoteEntity", "Lien", "LIEN", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
		End Sub

		''' <summary>
		''' Registers NoteBuyerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitNoteBuyerScriptEntityMappings()
			MyBase.AddElementMapping("NoteBuyerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps 24 OFFER columns, indexes 0 to 23. The id column is PURCHASEOFFERID, whatever
		''' entity name saves the row. Each offer column (cash, monthly payment, interest rate,
		''' payment schedule, rent credit) has a COUNTER twin with the same type, scale and length,
		''' so a change to one side should keep the pair matching.
		''' </summary>
		Private Sub InitOfferEntityMappings()
			MyBase.AddElementMapping("OfferEntity", "ALNELIO", "Default", "OFFER", 24)
			MyBase.AddElementFieldMapping("OfferEntity", "Purchaseofferid", "PURCHASEOFFERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("OfferEntity", "Submissiondate", "SUBMISSIONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("OfferEntity", "Offeramount", "OFFERAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 2)
			MyBase.AddElementFieldMapping("OfferEntity", "Counterofferamount", "COUNTEROFFERAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 3)
			MyBase.AddElementFieldMapping("OfferEntity", "Counterofferdate", "COUNTEROFFERDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("OfferEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("OfferEntity", "Propertyvalue", "PROPERTYVALUE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("OfferEntity", "Offertype", "OFFERTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("OfferEntity", "Cashamount", "CASHAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			MyBase.AddElementFieldMapping("OfferEntity", "Monthlypayment", "MONTHLYPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 9)
			' INTERESTRATE and COUNTERINTERESTRATE allow values up to 99.99, for example 7.25.
			MyBase.AddElementFieldMapping("OfferEntity", "Interestrate", "INTERESTRATE", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 10)
			MyBase.AddElementFieldMapping("OfferEntity", "Paymentschedule", "PAYMENTSCHEDULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("OfferEntity", "Countercashamount", "COUNTERCASHAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 12)
			MyBase.AddElementFieldMapping("OfferEntity", "Countermonthlypayment", "COUNTERMONTHLYPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 13)
			MyBase.AddElementFieldMapping("OfferEntity", "Counterinterestrate", "COUNTERINTERESTRATE", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 14)
			MyBase.AddElementFieldMapping("OfferEntity", "Counterpaymentschedule", "COUNTERPAYMENTSCHEDULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("OfferEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 16)
			MyBase.AddElementFieldMapping("OfferEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 17)
			MyBase.AddElementFieldMapping("OfferEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 18)
			MyBase.AddElementFieldMapping("OfferEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 19)
			MyBase.AddElementFieldMapping("OfferEntity", "Downpayment", "DOWNPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 20)
			MyBase.AddElementFieldMapping("OfferEntity", "Rentcredit", "RENTCREDIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 21)
			MyBase.AddElementFieldMapping("OfferEntity", "Counterrentcredit", "COUNTERRENTCREDIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 22)
			' DISCRIMINATOR is the non-nullable Integer at index 23. Every OFFER row must carry a
			' number here, whichever of OfferEntity, BuyerofferEntity or PurchaseofferEntity saved
			' it.
			MyBase.AddElementFieldMapping("OfferEntity", "Discriminator", "DISCRIMINATOR", False, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 23)
		End Sub

		''' <summary>
		''' Registers OffertemplateEntity on TEMPLATE with no fields of its own.
		''' </summary>
		Private Sub InitOffertemplateEntityMappings()
			MyBase.AddElementMapping("OffertemplateEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers OwnerFinanceBuyerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitOwnerFinanceBuyerScriptEntityMappings()
			MyBase.AddElementMapping("OwnerFinanceBuyerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers PrivateLenderScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitPrivateLenderScriptEntityMappings()
			MyBase.AddElementMapping("PrivateLenderScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps 39 PROPERTY columns, indexes 0 to 38. Only PROPERTYID is non-nullable. Descriptive
		''' columns (garage, foundation, heating, style) are free text of up to 100 characters.
		''' Money columns keep four fractional digits. LEGAL and DIRECTIONS are Text with no
		''' practical size limit.
		''' </summary>
		Private Sub InitPropertyEntityMappings()
			MyBase.AddElementMapping("PropertyEntity", "ALNELIO", "Default", "PROPERTY", 39)
			MyBase.AddElementFieldMapping("PropertyEntity", "Propertyid", "PROPERTYID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertyEntity", "Address", "ADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertyEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("PropertyEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("PropertyEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("PropertyEntity", "County", "COUNTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("PropertyEntity", "Beds", "BEDS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("PropertyEntity", "Baths", "BATHS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 7)
			' Totalrooms has scale 2 like Beds and Baths, so 7.5 is held as 7.50.
			MyBase.AddElementFieldMapping("PropertyEntity", "Totalrooms", "TOTALROOMS", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			' LOTSIZE is text rather than a number, so values such as a size with its unit are
			' stored as typed.
			MyBase.AddElementFieldMapping("PropertyEntity", "Lotsize", "LOTSIZE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("PropertyEntity", "Squarefeet", "SQUAREFEET", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 10)
			MyBase.AddElementFieldMapping("PropertyEntity", "Garage", "GARAGE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("PropertyEntity", "Foundation", "FOUNDATION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			MyBase.AddElementFieldMapping("PropertyEntity", "Heating", "HEATING", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			MyBase.AddElementFieldMapping("PropertyEntity", "Cooling", "COOLING", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("PropertyEntity", "Style", "STYLE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("PropertyEntity", "Exterior", "EXTERIOR", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			' YEARBUILT is VarChar 20, so years are compared as text.
			MyBase.AddElementFieldMapping("PropertyEntity", "Yearbuilt", "YEARBUILT", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 17)
			' FbDbType.Float maps to System.Single, which keeps about seven significant digits. A
			' coordinate such as 12.3456789 comes back as about 12.34568. The next field,
			' Latitiude, is spelled the same way in code and column, and any caller must use that
			' exact name.
			MyBase.AddElementFieldMapping("PropertyEntity", "Longitude", "LONGITUDE", True, FbDbType.Float, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Single), 18)
			MyBase.AddElementFieldMapping("PropertyEntity", "Latitiude", "LATITIUDE", True, FbDbType.Float, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Single), 19)
			MyBase.AddElementFieldMapping("PropertyEntity", "Propertytype", "PROPERTYTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 20)
			MyBase.AddElementFieldMapping("PropertyEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 21)
			MyBase.AddElementFieldMapping("PropertyEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 22)
			MyBase.AddElementFieldMapping("PropertyEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 23)
			MyBase.AddElementFieldMapping("PropertyEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 24)
			MyBase.AddElementFieldMapping("PropertyEntity", "Insurance", "INSURANCE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 25)
			MyBase.AddElementFieldMapping("PropertyEntity", "Taxes", "TAXES", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 26)
			MyBase.AddElementFieldMapping("PropertyEntity", "Taxassessedvalue", "TAXASSESSEDVALUE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 27)
			MyBase.AddElementFieldMapping("PropertyEntity", "Salesprice", "SALESPRICE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 28)
			MyBase.AddElementFieldMapping("PropertyEntity", "Salesdate", "SALESDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 29)
			MyBase.AddElementFieldMapping("PropertyEntity", "Mlsnumber", "MLSNUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 30)
			' DAYSONMARKET is an Integer here, just as in AreaEntity.
			MyBase.AddElementFieldMapping("PropertyEntity", "Daysonmarket", "DAYSONMARKET", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 31)
			MyBase.AddElementFieldMapping("PropertyEntity", "Legal", "LEGAL", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 32)
			MyBase.AddElementFieldMapping("PropertyEntity", "Directions", "DIRECTIONS", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 33)
			MyBase.AddElementFieldMapping("PropertyEntity", "Listeddate", "LISTEDDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 34)
			MyBase.AddElementFieldMapping("PropertyEntity", "Listedprice", "LISTEDPRICE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 35)
			MyBase.AddElementFieldMapping("PropertyEntity", "AssessorNumber", "ASSESSORNUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 36)
			MyBase.AddElementFieldMapping("PropertyEntity", "Fmv", "FMV", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 37)
			' AREA is a nullable Char 38 reference, so a property can exist without an area.
			MyBase.AddElementFieldMapping("PropertyEntity", "Area", "AREA", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 38)
		End Sub

		''' <summary>
		''' Maps 16 PROPERTYBUYER columns. BUYER and PROPERTY are non-nullable, so both must be set.
		''' The field PropertyLead reads the column PROPERTY. The offer columns repeat OfferEntity's
		''' types and scales but have no COUNTER twins.
		''' </summary>
		Private Sub InitPropertybuyerEntityMappings()
			MyBase.AddElementMapping("PropertybuyerEntity", "ALNELIO", "Default", "PROPERTYBUYER", 16)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Buyer", "BUYER", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "PropertyLead", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Offeramount", "OFFERAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Propertyvalue", "PROPERTYVALUE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Offertype", "OFFERTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Cashamount", "CASHAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 10)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Monthlypayment", "MONTHLYPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 11)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Interestrate", "INTERESTRATE", True, FbDbType.Decimal, 4, 2, 4, False, String.Empty, Nothing, GetType(System.Decimal), 12)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Paymentschedule", "PAYMENTSCHEDULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Downpayment", "DOWNPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 14)
			MyBase.AddElementFieldMapping("PropertybuyerEntity", "Rentcredit", "RENTCREDIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 15)
		End Sub

		''' <summary>
		''' Registers PropertyChartEntity on CHART with no fields of its own.
		''' </summary>
		Private Sub InitPropertyChartEntityMappings()
			MyBase.AddElementMapping("PropertyChartEntity", "ALNELIO", "Default", "CHART", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps PROPERTYCOMPARABLE as just two non-nullable Char 38 columns, PROPERTY and
		''' COMPARABLE, with no timestamps or user columns. The field names Propertyid and
		''' Comparableid differ from the column names.
		''' </summary>
		Private Sub InitPropertycomparableEntityMappings()
			MyBase.AddElementMapping("PropertycomparableEntity", "ALNELIO", "Default", "PROPERTYCOMPARABLE", 2)
			MyBase.AddElementFieldMapping("PropertycomparableEntity", "Propertyid", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertycomparableEntity", "Comparableid", "COMPARABLE", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Adds PROPERTYLEAD from the ESTIMATE table under the name PropertycostestimateEntity.
		''' PropertyrepairestimateEntity maps the same column under the same field name, so both
		''' entity names share it.
		''' </summary>
		Private Sub InitPropertycostestimateEntityMappings()
			MyBase.AddElementMapping("PropertycostestimateEntity", "ALNELIO", "Default", "ESTIMATE", 1)
			MyBase.AddElementFieldMapping("PropertycostestimateEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		End Sub

		''' <summary>
		''' Maps 17 PROPERTYLEAD columns. BIRDOG and AGENT are nullable Char 38 references.
		''' WINDOWQTY, DOORQTY and GARAGEDOORQTY are Integers. VACANT is text of up to 50
		''' characters, not a numeric flag. Only PROPERTYLEADID is non-nullable.
		''' </summary>
		Private Sub InitPropertyleadEntityMappings()
			MyBase.AddElementMapping("PropertyleadEntity", "ALNELIO", "Default", "PROPERTYLEAD", 17)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Propertyleadid", "PROPERTYLEADID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Leadtype", "LEADTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Status", "STATUS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Priority", "PRIORITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Module", "MODULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Purchasedate", "PURCHASEDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Vacant", "VACANT", True, FbDbType.VarChar, 50, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			' ASKINGPRICE, EQUITY and SHORTSALEFMV keep four fractional digits.
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Askingprice", "ASKINGPRICE", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 7)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Equity", "EQUITY", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Shortsalefmv", "SHORTSALEFMV", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 9)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Lockboxcode", "LOCKBOXCODE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Casenumber", "CASENUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Birdog", "BIRDOG", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Agent", "AGENT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Windowqty", "WINDOWQTY", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 14)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Doorqty", "DOORQTY", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 15)
			MyBase.AddElementFieldMapping("PropertyleadEntity", "Garagedoorqty", "GARAGEDOORQTY", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 16)
		End Sub

		''' <summary>
		''' Maps six PROPERTYOWNER columns. SELLER and PROPERTY are non-nullable, so an owner row
		''' needs both. The field Propertyid reads the column PROPERTY.
		''' </summary>
		Private Sub InitPropertyownerEntityMappings()
			MyBase.AddElementMapping("PropertyownerEntity", "ALNELIO", "Default", "PROPERTYOWNER", 6)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Seller", "SELLER", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Propertyid", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("PropertyownerEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
		End Sub

		''' <summary>
		''' Maps seven PROPERTYPICTURE columns. PICTURE is Binary with no practical size cap.
		''' PROPERTY is nullable here, unlike the non-nullable PROPERTY columns of the link tables.
		''' </summary>
		Private Sub InitPropertypictureEntityMappings()
			MyBase.AddElementMapping("PropertypictureEntity", "ALNELIO", "Default", "PROPERTYPICTURE", 7)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Propertypictureid", "PROPERTYPICTUREID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Propertyid", "PROPERTY", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Picture", "PICTURE", True, FbDbType.Binary, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.Byte()), 2)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("PropertypictureEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Maps four PROPERTYREMINDER columns. REMINDER and PROPERTY are non-nullable, and the
		''' field Propertylead reads the column PROPERTY. It has no user columns, only timestamps.
		''' </summary>
		Private Sub InitPropertyreminderEntityMappings()
			MyBase.AddElementMapping("PropertyreminderEntity", "ALNELIO", "Default", "PROPERTYREMINDER", 4)
			MyBase.AddElementFieldMapping("PropertyreminderEntity", "Reminder", "REMINDER", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertyreminderEntity", "Propertylead", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertyreminderEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("PropertyreminderEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
		End Sub

		''' <summary>
		''' Maps the same PROPERTYLEAD column of ESTIMATE as PropertycostestimateEntity. A value
		''' written through either entity name shows through the other.
		''' </summary>
		Private Sub InitPropertyrepairestimateEntityMappings()
			MyBase.AddElementMapping("PropertyrepairestimateEntity", "ALNELIO", "Default", "ESTIMATE", 1)
			MyBase.AddElementFieldMapping("PropertyrepairestimateEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		End Sub

		''' <summary>
		''' Registers PropertyReportEntity on REPORT with no fields of its own.
		''' </summary>
		Private Sub InitPropertyReportEntityMappings()
			MyBase.AddElementMapping("PropertyReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps seven PROPERTYTRUSTEE columns. TRUSTEE and PROPERTY are non-nullable. TRUSTNAME
		''' allows 100 characters. TrusteeEntity's id column is named PROPERTYTRUSTEEID, and the
		''' TRUSTEE column here has the same Char 38 width.
		''' </summary>
		Private Sub InitPropertytrusteeEntityMappings()
			MyBase.AddElementMapping("PropertytrusteeEntity", "ALNELIO", "Default", "PROPERTYTRUSTEE", 7)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Trustee", "TRUSTEE", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Propertyid", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Trustname", "TRUSTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("PropertytrusteeEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Adds PROPERTYLEAD from the OFFER table under the name PurchaseofferEntity, with a count
		''' of 1. It shares that column with BuyerofferEntity.
		''' </summary>
		Private Sub InitPurchaseofferEntityMappings()
			MyBase.AddElementMapping("PurchaseofferEntity", "ALNELIO", "Default", "OFFER", 1)
			MyBase.AddElementFieldMapping("PurchaseofferEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		End Sub

		''' <summary>
		''' Registers PurchasetemplateEntity on TEMPLATE with no fields of its own.
		''' </summary>
		Private Sub InitPurchasetemplateEntityMappings()
			MyBase.AddElementMapping("PurchasetemplateEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers RehabBuyerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitRehabBuyerScriptEntityMappings()
			MyBase.AddElementMapping("RehabBuyerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers RehabReportEntity on REPORT with no fields of its own.
		''' </summary>
		Private Sub InitRehabReportEntityMappings()
			MyBase.AddElementMapping("RehabReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps 16 REMINDER columns. The field Reminderid reads the column ID. STARTDATE and
		''' ENDDATE are TimeStamps, so they keep the time of day, unlike the DATE columns of most
		''' other tables. RECURRENCEPATTERN and REMINDERINFO are Text with no practical size limit.
		''' Only ID is non-nullable.
		''' </summary>
		Private Sub InitReminderEntityMappings()
			MyBase.AddElementMapping("ReminderEntity", "ALNELIO", "Default", "REMINDER", 16)
			MyBase.AddElementFieldMapping("ReminderEntity", "Reminderid", "ID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ReminderEntity", "Enddate", "ENDDATE", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			MyBase.AddElementFieldMapping("ReminderEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ReminderEntity", "Subject", "SUBJECT", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ReminderEntity", "Recurrencepattern", "RECURRENCEPATTERN", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ReminderEntity", "Remindertype", "REMINDERTYPE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("ReminderEntity", "Startdate", "STARTDATE", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("ReminderEntity", "Reminderinfo", "REMINDERINFO", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("ReminderEntity", "Status", "STATUS", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 8)
			MyBase.AddElementFieldMapping("ReminderEntity", "Label", "LABEL", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 9)
			MyBase.AddElementFieldMapping("ReminderEntity", "Location", "LOCATION", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("ReminderEntity", "Eventtype", "EVENTTYPE", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 11)
			' ALLDAY is a plain Integer with no converter, so code reads and writes it as
			' System.Int32, not Boolean. Compare the RENTAL column of RESIDENCE, which does use a
			' converter.
			MyBase.AddElementFieldMapping("ReminderEntity", "Allday", "ALLDAY", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 12)
			MyBase.AddElementFieldMapping("ReminderEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 13)
			MyBase.AddElementFieldMapping("ReminderEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 14)
			' USER allows 75 characters, the same width as USERID in UserEntity.
			MyBase.AddElementFieldMapping("ReminderEntity", "User", "USER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
		End Sub

		''' <summary>
		''' Maps 15 REPAIR columns. The non-nullable REPAIRID sits at index 5, not first. CONTRACTOR
		''' and PROPERTYLEAD are nullable Char 38 references. STATUS, LABEL and REPAIRTYPE are
		''' Integers. The start, end and inspection dates keep the day only.
		''' </summary>
		Private Sub InitRepairEntityMappings()
			MyBase.AddElementMapping("RepairEntity", "ALNELIO", "Default", "REPAIR", 15)
			MyBase.AddElementFieldMapping("RepairEntity", "Repairname", "REPAIRNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' The field Repairamount reads TOTALAMOUNT, and the field Laborcost reads LABORAMOUNT.
			' Queries must use these column names.
			MyBase.AddElementFieldMapping("RepairEntity", "Repairamount", "TOTALAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 1)
			MyBase.AddElementFieldMapping("RepairEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("RepairEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.SmallInt, 2, 0, 0, False, String.Empty, Nothing, GetType(System.Int16), 3)
			MyBase.AddElementFieldMapping("RepairEntity", "Repairdescription", "REPAIRDESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("RepairEntity", "Repairid", "REPAIRID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("RepairEntity", "Laborcost", "LABORAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 6)
			MyBase.AddElementFieldMapping("RepairEntity", "Startdate", "STARTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("RepairEntity", "Enddate", "ENDDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 8)
			MyBase.AddElementFieldMapping("RepairEntity", "Contractor", "CONTRACTOR", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("RepairEntity", "Propertylead", "PROPERTYLEAD", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("RepairEntity", "Status", "STATUS", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 11)
			MyBase.AddElementFieldMapping("RepairEntity", "Label", "LABEL", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 12)
			MyBase.AddElementFieldMapping("RepairEntity", "Repairtype", "REPAIRTYPE", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 13)
			MyBase.AddElementFieldMapping("RepairEntity", "Inspectiondate", "INSPECTIONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 14)
		End Sub

		''' <summary>
		''' Maps 12 REPAIRBID columns. CONTACT and REPAIR are nullable Char 38 references. BIDAMOUNT
		''' keeps four fractional digits. Start, end and submission dates keep the day only. Only
		''' BIDID is non-nullable.
		''' </summary>
		Private Sub InitRepairbidEntityMappings()
			MyBase.AddElementMapping("RepairbidEntity", "ALNELIO", "Default", "REPAIRBID", 12)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Bidid", "BIDID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Contact", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Repair", "REPAIR", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Bidamount", "BIDAMOUNT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 8)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Startdate", "STARTDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 9)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Enddate", "ENDDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 10)
			MyBase.AddElementFieldMapping("RepairbidEntity", "Submissiondate", "SUBMISSIONDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 11)
		End Sub

		''' <summary>
		''' Maps ten REPAIRMATERIAL columns. REPAIR and MATERIAL are non-nullable, so a row links
		''' one repair to one material. DELIVERYDATE keeps the day only, and INVOICENUMBER is free
		''' text.
		''' </summary>
		Private Sub InitRepairmaterialEntityMappings()
			MyBase.AddElementMapping("RepairmaterialEntity", "ALNELIO", "Default", "REPAIRMATERIAL", 10)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Repair", "REPAIR", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Material", "MATERIAL", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Deliverydate", "DELIVERYDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Materialcost", "MATERIALCOST", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Invoicenumber", "INVOICENUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			' QUANTITY has scale 2 and precision 8, so 2.5 units is held as 2.50 and fractional
			' quantities are allowed.
			MyBase.AddElementFieldMapping("RepairmaterialEntity", "Quantity", "QUANTITY", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 9)
		End Sub

		''' <summary>
		''' Maps the nine REPORT columns. Six entity names (BuyerReport, ComparableReport,
		''' LenderReport, PropertyReport, RehabReport, SellerReport) are registered on REPORT with
		''' no fields, so their rows share these columns. Only REPORTID and DESCRIMINATOR are
		''' non-nullable.
		''' </summary>
		Private Sub InitReportEntityMappings()
			MyBase.AddElementMapping("ReportEntity", "ALNELIO", "Default", "REPORT", 9)
			MyBase.AddElementFieldMapping("ReportEntity", "Reportid", "REPORTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ReportEntity", "Name", "NAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ReportEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ReportEntity", "Reporttype", "REPORTTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ReportEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("ReportEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("ReportEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("ReportEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' DESCRIMINATOR is Char 1 and non-nullable, so each REPORT row stores exactly one
			' character here.
			MyBase.AddElementFieldMapping("ReportEntity", "Descriminator", "DESCRIMINATOR", False, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Maps 20 RESIDENCE columns, indexes 0 to 19. The id column is RESIDENTID. CONTACT is a
		''' nullable reference. Landlord details are plain text. YEARSLIVED keeps two fractional
		''' digits, MONTHLYPAYMENT keeps four, and the beginning and ending dates keep the day only.
		''' </summary>
		Private Sub InitResidenceEntityMappings()
			MyBase.AddElementMapping("ResidenceEntity", "ALNELIO", "Default", "RESIDENCE", 20)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Residentid", "RESIDENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Address", "ADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ResidenceEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ResidenceEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ResidenceEntity", "County", "COUNTY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Contact", "CONTACT", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 8)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Landlordname", "LANDLORDNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Landlordphone", "LANDLORDPHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Landlordfax", "LANDLORDFAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			' YEARSLIVED has scale 2, so 2.25 years fits, but 2.125 does not fit exactly.
			MyBase.AddElementFieldMapping("ResidenceEntity", "Yearslived", "YEARSLIVED", True, FbDbType.Decimal, 8, 2, 8, False, String.Empty, Nothing, GetType(System.Decimal), 14)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Monthlypayment", "MONTHLYPAYMENT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 15)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Landlordcontact", "LANDLORDCONTACT", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Beginningdate", "BEGINNINGDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 17)
			MyBase.AddElementFieldMapping("ResidenceEntity", "Endingdate", "ENDINGDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 18)
			' This is the only field in the file with a type converter. LLBLGen's
			' BooleanNumericConverter lets the entity field be a Boolean while the column holds an
			' integer. True is written as 1 and False as 0. The System.Int32 argument is the type
			' of the stored column value.
			MyBase.AddElementFieldMapping("ResidenceEntity", "Rental", "RENTAL", True, FbDbType.Integer, 4, 0, 0, False, String.Empty, New SD.LLBLGen.Pro.TypeConverters.BooleanNumericConverter(), GetType(System.Int32), 19)
		End Sub

		''' <summary>
		''' Registers RetailBuyerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitRetailBuyerScriptEntityMappings()
			MyBase.AddElementMapping("RetailBuyerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps the eight SCRIPT columns. Nine entity names (HardMoney, LandlordBuyer, NoteBuyer,
		''' OwnerFinanceBuyer, PrivateLender, RehabBuyer, RetailBuyer, Seller and WorkEquity
		''' scripts) are registered on SCRIPT with no fields, so every script row uses only these
		''' eight columns. Only SCRIPTID and DISCRIMINATOR are non-nullable.
		''' </summary>
		Private Sub InitScriptEntityMappings()
			MyBase.AddElementMapping("ScriptEntity", "ALNELIO", "Default", "SCRIPT", 8)
			MyBase.AddElementFieldMapping("ScriptEntity", "Scriptid", "SCRIPTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ScriptEntity", "Scriptname", "SCRIPTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ScriptEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("ScriptEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("ScriptEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ScriptEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("ScriptEntity", "Category", "CATEGORY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			' Unlike CHART, REPORT and TEMPLATE, SCRIPT's discriminator is an Integer named
			' DISCRIMINATOR, so code setting it passes a number, not a character.
			MyBase.AddElementFieldMapping("ScriptEntity", "Discriminator", "DISCRIMINATOR", False, FbDbType.Integer, 4, 0, 0, False, String.Empty, Nothing, GetType(System.Int32), 7)
		End Sub

		''' <summary>
		''' Maps SELECTIONTYPE as category and value pairs. Both SELECTIONCATEGORY and
		''' SELECTIONVALUE are non-nullable VarChar 100, and there is no Char 38 id column. Each row
		''' is therefore told apart by its two text values, and only timestamps follow them.
		''' </summary>
		Private Sub InitSelectiontypeEntityMappings()
			MyBase.AddElementMapping("SelectiontypeEntity", "ALNELIO", "Default", "SELECTIONTYPE", 4)
			MyBase.AddElementFieldMapping("SelectiontypeEntity", "Selectioncategory", "SELECTIONCATEGORY", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("SelectiontypeEntity", "Selectionvalue", "SELECTIONVALUE", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("SelectiontypeEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("SelectiontypeEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
		End Sub

		''' <summary>
		''' Maps seven SELLER columns. SELLINGREASON is Text with no practical size limit, and
		''' CALLDATE keeps the day only. Only SELLERID is non-nullable. PropertyownerEntity's SELLER
		''' column has the same Char 38 width.
		''' </summary>
		Private Sub InitSellerEntityMappings()
			MyBase.AddElementMapping("SellerEntity", "ALNELIO", "Default", "SELLER", 7)
			MyBase.AddElementFieldMapping("SellerEntity", "Sellerid", "SELLERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("SellerEntity", "Leadtype", "LEADTYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("SellerEntity", "Status", "STATUS", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("SellerEntity", "Sellingreason", "SELLINGREASON", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("SellerEntity", "Calldate", "CALLDATE", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("SellerEntity", "Sellby", "SELLBY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			MyBase.AddElementFieldMapping("SellerEntity", "Module", "MODULE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>
		''' Registers SellerChartEntity on CHART with no fields of its own.
		''' </summary>
		Private Sub InitSellerChartEntityMappings()
			MyBase.AddElementMapping("SellerChartEntity", "ALNELIO", "Default", "CHART", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers SellerReportEntity on REPORT with no fields of its own.
		''' </summary>
		Private Sub InitSellerReportEntityMappings()
			MyBase.AddElementMapping("SellerReportEntity", "ALNELIO", "Default", "REPORT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers SellerScriptEntity on SCRIPT with no fields of its own.
		''' </summary>
		Private Sub InitSellerScriptEntityMappings()
			MyBase.AddElementMapping("SellerScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Registers SellingtemplateEntity on TEMPLATE with no fields of its own.
		''' </summary>
		Private Sub InitSellingtemplateEntityMappings()
			MyBase.AddElementMapping("SellingtemplateEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps six SHORTSALECOMPARABLE columns. PROPERTY and COMPARABLE are both non-nullable Char
		''' 38, followed by the audit timestamps and users. The field Propertyid reads the column
		''' PROPERTY.
		''' </summary>
		Private Sub InitShortsalecomparableEntityMappings()
			MyBase.AddElementMapping("ShortsalecomparableEntity", "ALNELIO", "Default", "SHORTSALECOMPARABLE", 6)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Propertyid", "PROPERTY", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Comparable", "COMPARABLE", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 3)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ShortsalecomparableEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
		End Sub

		''' <summary>
		''' Maps nine SHORTSALEFORM columns. Three are non-nullable: LIEN, which the field Shortsale
		''' reads; REQUIREMENTNAME; and SHORTSALEFORMID at index 4. DATECOMPLETED keeps the day
		''' only, and NOTE is Text with no practical size limit.
		''' </summary>
		Private Sub InitShortsaleformEntityMappings()
			MyBase.AddElementMapping("ShortsaleformEntity", "ALNELIO", "Default", "SHORTSALEFORM", 9)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Shortsale", "LIEN", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' REQUIREMENTNAME is non-nullable here, while ShortsalerequirementEntity's column of
			' the same name is nullable. A form row must name its requirement even when the
			' requirement row itself leaves its name empty.
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Requirementname", "REQUIREMENTNAME", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Shortsaleformid", "SHORTSALEFORMID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Datecompleted", "DATECOMPLETED", True, FbDbType.Date, 4, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("ShortsaleformEntity", "Note", "NOTE", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Maps nine SHORTSALEREQUIREMENT columns. The non-nullable SHORTSALEREQUIREMENTID sits at
		''' index 2. LENDER is a nullable Char 38 reference. DESCRIPTION and FILELOCATION are Text
		''' with no practical size limit.
		''' </summary>
		Private Sub InitShortsalerequirementEntityMappings()
			MyBase.AddElementMapping("ShortsalerequirementEntity", "ALNELIO", "Default", "SHORTSALEREQUIREMENT", 9)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Requirementname", "REQUIREMENTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Shortsalerequirementid", "SHORTSALEREQUIREMENTID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Lender", "LENDER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Filelocation", "FILELOCATION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("ShortsalerequirementEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Registers ShortsaletemplateEntity on TEMPLATE with no fields of its own.
		''' </summary>
		Private Sub InitShortsaletemplateEntityMappings()
			MyBase.AddElementMapping("ShortsaletemplateEntity", "ALNELIO", "Default", "TEMPLATE", 0)
			' No fields.
		End Sub

		''' <summary>
		''' Maps two SUPPLIER columns. The nullable COMPANYNAME comes first, and the non-nullable
		''' SUPPLIERID is at index 1.
		''' </summary>
		Private Sub InitSupplierEntityMappings()
			MyBase.AddElementMapping("SupplierEntity", "ALNELIO", "Default", "SUPPLIER", 2)
			MyBase.AddElementFieldMapping("SupplierEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("SupplierEntity", "Supplierid", "SUPPLIERID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Maps 11 SUPPLIERMATERIAL columns. Its non-nullable id column is named SUPPLIERMATERIAL,
		''' with no ID suffix. SUPPLIER and MATERIAL are nullable references. SKU allows 75
		''' characters. COSTPERUNIT keeps four fractional digits.
		''' </summary>
		Private Sub InitSuppliermaterialEntityMappings()
			MyBase.AddElementMapping("SuppliermaterialEntity", "ALNELIO", "Default", "SUPPLIERMATERIAL", 11)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Suppliermaterial", "SUPPLIERMATERIAL", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Supplier", "SUPPLIER", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Material", "MATERIAL", True, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Shippingdescription", "SHIPPINGDESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Sku", "SKU", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Costperunit", "COSTPERUNIT", True, FbDbType.Decimal, 8, 4, 8, False, String.Empty, Nothing, GetType(System.Decimal), 5)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Catalognumber", "CATALOGNUMBER", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 7)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 8)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("SuppliermaterialEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
		End Sub

		''' <summary>
		''' Maps three TEAM columns. Only TEAMID is non-nullable. LoanpacketEntity's TEAM column
		''' uses the same Char 38 width.
		''' </summary>
		Private Sub InitTeamEntityMappings()
			MyBase.AddElementMapping("TeamEntity", "ALNELIO", "Default", "TEAM", 3)
			MyBase.AddElementFieldMapping("TeamEntity", "Teamid", "TEAMID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("TeamEntity", "Profession", "PROFESSION", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("TeamEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
		End Sub

		''' <summary>
		''' Maps the nine TEMPLATE columns. Six entity names (Envelope, Lettertemplate,
		''' Offertemplate, Purchasetemplate, Sellingtemplate, Shortsaletemplate) are registered on
		''' TEMPLATE with no fields, so their rows share these columns. Only TEMPLATEID and
		''' DESCRIMINATOR are non-nullable.
		''' </summary>
		Private Sub InitTemplateEntityMappings()
			MyBase.AddElementMapping("TemplateEntity", "ALNELIO", "Default", "TEMPLATE", 9)
			MyBase.AddElementFieldMapping("TemplateEntity", "Templateid", "TEMPLATEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("TemplateEntity", "Name", "NAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("TemplateEntity", "Description", "DESCRIPTION", True, FbDbType.Text, 2147483647, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("TemplateEntity", "Templatetype", "TEMPLATETYPE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("TemplateEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			MyBase.AddElementFieldMapping("TemplateEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("TemplateEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("TemplateEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' DESCRIMINATOR is Char 1 and non-nullable, the same shape as on CHART and REPORT.
			MyBase.AddElementFieldMapping("TemplateEntity", "Descriminator", "DESCRIMINATOR", False, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Maps two TRUSTEE columns. The non-nullable id column is PROPERTYTRUSTEEID, and
		''' COMPANYNAME is nullable text. PropertytrusteeEntity's TRUSTEE column has the same Char
		''' 38 width.
		''' </summary>
		Private Sub InitTrusteeEntityMappings()
			MyBase.AddElementMapping("TrusteeEntity", "ALNELIO", "Default", "TRUSTEE", 2)
			MyBase.AddElementFieldMapping("TrusteeEntity", "Propertytrusteeid", "PROPERTYTRUSTEEID", False, FbDbType.Char, 38, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("TrusteeEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' Maps 18 USER columns. The id USERID is VarChar 75, not Char 38. That is the same width
		''' as the CREATEUSER and UPDATEUSER columns across this file and the USER columns of
		''' LAYOUT, EMAILACCOUNT, REMINDER and USERPERMISSION. PASSWORD is a plain VarChar 100
		''' column, and nothing in this mapping transforms its value.
		''' </summary>
		Private Sub InitUserEntityMappings()
			MyBase.AddElementMapping("UserEntity", "ALNELIO", "Default", "USER", 18)
			MyBase.AddElementFieldMapping("UserEntity", "Userid", "USERID", False, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			MyBase.AddElementFieldMapping("UserEntity", "Password", "PASSWORD", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("UserEntity", "Companyname", "COMPANYNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("UserEntity", "Website", "WEBSITE", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("UserEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 4)
			' This is the only TimeStamp column in the file marked non-nullable, so every insert
			' into USER must supply a creation time.
			MyBase.AddElementFieldMapping("UserEntity", "Createtimestamp", "CREATETIMESTAMP", False, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("UserEntity", "Address", "ADDRESS", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			MyBase.AddElementFieldMapping("UserEntity", "City", "CITY", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("UserEntity", "State", "STATE", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			MyBase.AddElementFieldMapping("UserEntity", "Zip", "ZIP", True, FbDbType.VarChar, 20, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			MyBase.AddElementFieldMapping("UserEntity", "Phone", "PHONE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			MyBase.AddElementFieldMapping("UserEntity", "Mobile", "MOBILE", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			MyBase.AddElementFieldMapping("UserEntity", "Fax", "FAX", True, FbDbType.VarChar, 25, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			MyBase.AddElementFieldMapping("UserEntity", "Email", "EMAIL", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			' The field Name reads FULLNAME, as in ContactEntity. FIRSTNAME and LASTNAME are
			' separate columns alongside it.
			MyBase.AddElementFieldMapping("UserEntity", "Name", "FULLNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			MyBase.AddElementFieldMapping("UserEntity", "Firstname", "FIRSTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			MyBase.AddElementFieldMapping("UserEntity", "Lastname", "LASTNAME", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			MyBase.AddElementFieldMapping("UserEntity", "Skin", "SKIN", True, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 17)
		End Sub

		''' <summary>
		''' Maps nine USERPERMISSION columns. The field UserFunction reads the non-nullable column
		''' FUNCTION. VIEWALL, NEW and OPEN are Char 1, so each stores exactly one character. USER
		''' is nullable VarChar 75, the same width as USERID.
		''' </summary>
		Private Sub InitUserpermissionEntityMappings()
			MyBase.AddElementMapping("UserpermissionEntity", "ALNELIO", "Default", "USERPERMISSION", 9)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "UserFunction", "FUNCTION", False, FbDbType.VarChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' Char 1 holds a single character. Values with more than one character do not fit
			' these three columns.
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Viewall", "VIEWALL", True, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "New", "NEW", True, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Open", "OPEN", True, FbDbType.Char, 1, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "User", "USER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Createtimestamp", "CREATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 5)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Updatetimestamp", "UPDATETIMESTAMP", True, FbDbType.TimeStamp, 8, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 6)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Createuser", "CREATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			MyBase.AddElementFieldMapping("UserpermissionEntity", "Updateuser", "UPDATEUSER", True, FbDbType.VarChar, 75, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>
		''' Registers WorkEquityScriptEntity on SCRIPT with no fields of its own. This is the last
		''' of the 97 registrations counted by InitClass.
		''' </summary>
		Private Sub InitWorkEquityScriptEntityMappings()
			MyBase.AddElementMapping("WorkEquityScriptEntity", "ALNELIO", "Default", "SCRIPT", 0)
			' No fields.
		End Sub

	End Class

End Namespace
