Imports AlneLio.RealEstate.Data.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace FactoryClasses

	''' <summary>Standard implementation of the EntityFieldFactory</summary>
	Public Class EntityFieldFactory


		''' <summary>
		''' The constructor is private so the class cannot be instantiated. Every member is Shared
		''' and is called through the class name.
		''' </summary>
		Private Sub New()
		End Sub
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ActivationFieldIndex) As IEntityField2
			' Every typed overload below follows this pattern. The literal entity name and the
			' enum type must name the same entity, because CInt passes on only the enum's
			' underlying value, which is read as a position within that entity's fields. For
			' example, a member whose value is 2 asks for the field at index 2 of
			' "ActivationEntity". Pairing an enum with another entity's name would still compile
			' but would return a different entity's field. A new EntityField2 is built on every
			' call, so two calls never return the same instance.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ActivationEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As AgentFieldIndex) As IEntityField2
			' "AgentEntity" must stay paired with AgentFieldIndex, since the enum value is read as
			' a position in that entity's fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AgentEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As AppinfoFieldIndex) As IEntityField2
			' "AppinfoEntity" must match AppinfoFieldIndex; a mismatch compiles but returns the
			' wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AppinfoEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As AreaFieldIndex) As IEntityField2
			' "AreaEntity" is a separate name from the Areacostestimate and Arearepairestimate
			' entities; keep it paired with AreaFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AreaEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As AreacostestimateFieldIndex) As IEntityField2
			' "AreacostestimateEntity" must stay paired with AreacostestimateFieldIndex so the
			' enum position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AreacostestimateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ArearepairestimateFieldIndex) As IEntityField2
			' "ArearepairestimateEntity" must match ArearepairestimateFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ArearepairestimateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BirdogFieldIndex) As IEntityField2
			' "BirdogEntity" must keep the same spelling as the BirdogFieldIndex type it is paired
			' with.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BirdogEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyerFieldIndex) As IEntityField2
			' "BuyerEntity" is separate from the Buyerarea, BuyerChart, Buyercriteria, Buyeroffer
			' and BuyerReport entities; keep it paired with BuyerFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyerEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyerareaFieldIndex) As IEntityField2
			' "BuyerareaEntity" must stay paired with BuyerareaFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyerareaEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyerChartFieldIndex) As IEntityField2
			' "BuyerChartEntity" keeps the capital C of BuyerChartFieldIndex; the literal must
			' follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyerChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyercriteriaFieldIndex) As IEntityField2
			' "BuyercriteriaEntity" must match BuyercriteriaFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyercriteriaEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyerofferFieldIndex) As IEntityField2
			' "BuyerofferEntity" must stay paired with BuyerofferFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyerofferEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As BuyerReportFieldIndex) As IEntityField2
			' "BuyerReportEntity" keeps the capital R of BuyerReportFieldIndex; the literal must
			' follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BuyerReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As CalllogFieldIndex) As IEntityField2
			' "CalllogEntity" must keep the same spelling as the CalllogFieldIndex type it is
			' paired with.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CalllogEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ChartFieldIndex) As IEntityField2
			' "ChartEntity" is a separate name from the Buyer, Comparable, Lender, Property and
			' Seller chart entities; keep it paired with ChartFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ComparableChartFieldIndex) As IEntityField2
			' "ComparableChartEntity" must match ComparableChartFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ComparableChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ComparablepropertyFieldIndex) As IEntityField2
			' "ComparablepropertyEntity" must stay paired with ComparablepropertyFieldIndex so the
			' enum position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ComparablepropertyEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ComparableReportFieldIndex) As IEntityField2
			' "ComparableReportEntity" keeps the capital R of ComparableReportFieldIndex; the
			' literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ComparableReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ContactFieldIndex) As IEntityField2
			' "ContactEntity" is separate from the Contactlocations and Contactreminder entities;
			' keep it paired with ContactFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ContactEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ContactlocationsFieldIndex) As IEntityField2
			' "ContactlocationsEntity" keeps the plural of ContactlocationsFieldIndex; the literal
			' must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ContactlocationsEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ContactreminderFieldIndex) As IEntityField2
			' "ContactreminderEntity" must match ContactreminderFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ContactreminderEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ContractorFieldIndex) As IEntityField2
			' "ContractorEntity" must stay paired with ContractorFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ContractorEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As DocumentFieldIndex) As IEntityField2
			' "DocumentEntity" is a separate name from "LoandocumentEntity"; keep it paired with
			' DocumentFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("DocumentEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As DoorknockerFieldIndex) As IEntityField2
			' "DoorknockerEntity" is separate from "DoorknockerscheduleEntity"; keep it paired
			' with DoorknockerFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("DoorknockerEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As DoorknockerscheduleFieldIndex) As IEntityField2
			' "DoorknockerscheduleEntity" must match DoorknockerscheduleFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("DoorknockerscheduleEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As EmailaccountFieldIndex) As IEntityField2
			' "EmailaccountEntity" must stay paired with EmailaccountFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmailaccountEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As EmploymentFieldIndex) As IEntityField2
			' "EmploymentEntity" must match EmploymentFieldIndex; a mismatch compiles but returns
			' the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmploymentEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As EnvelopeFieldIndex) As IEntityField2
			' "EnvelopeEntity" must stay paired with EnvelopeFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EnvelopeEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As EstimateFieldIndex) As IEntityField2
			' "EstimateEntity" is a separate name from the cost and repair estimate entities; keep
			' it paired with EstimateFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EstimateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As FileFieldIndex) As IEntityField2
			' "FileEntity" must match FileFieldIndex; a mismatch compiles but returns the wrong
			' field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("FileEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As HardMoneyScriptFieldIndex) As IEntityField2
			' "HardMoneyScriptEntity" keeps the internal capitals of HardMoneyScriptFieldIndex;
			' the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("HardMoneyScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As InvestmentFieldIndex) As IEntityField2
			' "InvestmentEntity" must stay paired with InvestmentFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("InvestmentEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LandlordBuyerScriptFieldIndex) As IEntityField2
			' "LandlordBuyerScriptEntity" keeps the internal capitals of
			' LandlordBuyerScriptFieldIndex; the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LandlordBuyerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LayoutFieldIndex) As IEntityField2
			' "LayoutEntity" must match LayoutFieldIndex; a mismatch compiles but returns the
			' wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LayoutEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LenderFieldIndex) As IEntityField2
			' "LenderEntity" is separate from LenderChart, LenderReport and
			' "PrivateLenderScriptEntity"; keep it paired with LenderFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LenderEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LenderChartFieldIndex) As IEntityField2
			' "LenderChartEntity" keeps the capital C of LenderChartFieldIndex; the literal must
			' follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LenderChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LenderReportFieldIndex) As IEntityField2
			' "LenderReportEntity" must match LenderReportFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LenderReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LettercampaignFieldIndex) As IEntityField2
			' "LettercampaignEntity" is a separate name from "MailcampaignEntity"; keep it paired
			' with LettercampaignFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LettercampaignEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LetterrecipientFieldIndex) As IEntityField2
			' "LetterrecipientEntity" must stay paired with LetterrecipientFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LetterrecipientEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LetterscheduleFieldIndex) As IEntityField2
			' "LetterscheduleEntity" must match LetterscheduleFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LetterscheduleEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LettertemplateFieldIndex) As IEntityField2
			' "LettertemplateEntity" is one of several template entities; keep it paired with
			' LettertemplateFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LettertemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LienFieldIndex) As IEntityField2
			' "LienEntity" must stay paired with LienFieldIndex so the enum position selects one
			' of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LienEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LoandocumentFieldIndex) As IEntityField2
			' "LoandocumentEntity" must match LoandocumentFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LoandocumentEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As LoanpacketFieldIndex) As IEntityField2
			' "LoanpacketEntity" must stay paired with LoanpacketFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LoanpacketEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As MailcampaignFieldIndex) As IEntityField2
			' "MailcampaignEntity" is separate from "MailcampaignletterEntity"; keep it paired
			' with MailcampaignFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MailcampaignEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As MailcampaignletterFieldIndex) As IEntityField2
			' "MailcampaignletterEntity" must match MailcampaignletterFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MailcampaignletterEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As MarketingFieldIndex) As IEntityField2
			' "MarketingEntity" must stay paired with MarketingFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MarketingEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As MaterialFieldIndex) As IEntityField2
			' "MaterialEntity" is separate from the Materialpicture, Repairmaterial and
			' Suppliermaterial entities; keep it paired with MaterialFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MaterialEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As MaterialpictureFieldIndex) As IEntityField2
			' "MaterialpictureEntity" must match MaterialpictureFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MaterialpictureEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As NoteFieldIndex) As IEntityField2
			' "NoteEntity" is a separate name from "NoteBuyerScriptEntity"; keep it paired with
			' NoteFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("NoteEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As NoteBuyerScriptFieldIndex) As IEntityField2
			' "NoteBuyerScriptEntity" keeps the internal capitals of NoteBuyerScriptFieldIndex;
			' the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("NoteBuyerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As OfferFieldIndex) As IEntityField2
			' "OfferEntity" is separate from the Offertemplate, Buyeroffer and Purchaseoffer
			' entities; keep it paired with OfferFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("OfferEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As OffertemplateFieldIndex) As IEntityField2
			' "OffertemplateEntity" must match OffertemplateFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("OffertemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As OwnerFinanceBuyerScriptFieldIndex) As IEntityField2
			' "OwnerFinanceBuyerScriptEntity" keeps the internal capitals of
			' OwnerFinanceBuyerScriptFieldIndex; the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("OwnerFinanceBuyerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PrivateLenderScriptFieldIndex) As IEntityField2
			' "PrivateLenderScriptEntity" must match PrivateLenderScriptFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PrivateLenderScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyFieldIndex) As IEntityField2
			' "PropertyEntity" is separate from every Property-prefixed entity below it; keep it
			' paired with PropertyFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertybuyerFieldIndex) As IEntityField2
			' "PropertybuyerEntity" must stay paired with PropertybuyerFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertybuyerEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyChartFieldIndex) As IEntityField2
			' "PropertyChartEntity" keeps the capital C of PropertyChartFieldIndex; the literal
			' must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertycomparableFieldIndex) As IEntityField2
			' "PropertycomparableEntity" is a separate name from "ComparablepropertyEntity"; keep
			' it paired with PropertycomparableFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertycomparableEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertycostestimateFieldIndex) As IEntityField2
			' "PropertycostestimateEntity" must match PropertycostestimateFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertycostestimateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyleadFieldIndex) As IEntityField2
			' "PropertyleadEntity" must stay paired with PropertyleadFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyleadEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyownerFieldIndex) As IEntityField2
			' "PropertyownerEntity" must match PropertyownerFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyownerEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertypictureFieldIndex) As IEntityField2
			' "PropertypictureEntity" must stay paired with PropertypictureFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertypictureEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyreminderFieldIndex) As IEntityField2
			' "PropertyreminderEntity" is separate from "ReminderEntity" and
			' "ContactreminderEntity"; keep it paired with PropertyreminderFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyreminderEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyrepairestimateFieldIndex) As IEntityField2
			' "PropertyrepairestimateEntity" must match PropertyrepairestimateFieldIndex; a
			' mismatch compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyrepairestimateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertyReportFieldIndex) As IEntityField2
			' "PropertyReportEntity" keeps the capital R of PropertyReportFieldIndex; the literal
			' must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertyReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PropertytrusteeFieldIndex) As IEntityField2
			' "PropertytrusteeEntity" is a separate name from "TrusteeEntity"; keep it paired with
			' PropertytrusteeFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PropertytrusteeEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PurchaseofferFieldIndex) As IEntityField2
			' "PurchaseofferEntity" must stay paired with PurchaseofferFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseofferEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As PurchasetemplateFieldIndex) As IEntityField2
			' "PurchasetemplateEntity" must match PurchasetemplateFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchasetemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RehabBuyerScriptFieldIndex) As IEntityField2
			' "RehabBuyerScriptEntity" keeps the internal capitals of RehabBuyerScriptFieldIndex;
			' the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RehabBuyerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RehabReportFieldIndex) As IEntityField2
			' "RehabReportEntity" must stay paired with RehabReportFieldIndex so the enum position
			' selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RehabReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ReminderFieldIndex) As IEntityField2
			' "ReminderEntity" is a separate name from the contact and property reminder entities;
			' keep it paired with ReminderFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ReminderEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RepairFieldIndex) As IEntityField2
			' "RepairEntity" is separate from the Repairbid and Repairmaterial entities; keep it
			' paired with RepairFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RepairEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RepairbidFieldIndex) As IEntityField2
			' "RepairbidEntity" must match RepairbidFieldIndex; a mismatch compiles but returns
			' the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RepairbidEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RepairmaterialFieldIndex) As IEntityField2
			' "RepairmaterialEntity" must stay paired with RepairmaterialFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RepairmaterialEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ReportFieldIndex) As IEntityField2
			' "ReportEntity" is a separate name from every entity ending in Report; keep it paired
			' with ReportFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ResidenceFieldIndex) As IEntityField2
			' "ResidenceEntity" must match ResidenceFieldIndex; a mismatch compiles but returns
			' the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ResidenceEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As RetailBuyerScriptFieldIndex) As IEntityField2
			' "RetailBuyerScriptEntity" keeps the internal capitals of
			' RetailBuyerScriptFieldIndex; the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RetailBuyerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ScriptFieldIndex) As IEntityField2
			' "ScriptEntity" is a separate name from every entity ending in Script; keep it paired
			' with ScriptFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SelectiontypeFieldIndex) As IEntityField2
			' "SelectiontypeEntity" must stay paired with SelectiontypeFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SelectiontypeEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SellerFieldIndex) As IEntityField2
			' "SellerEntity" is separate from the SellerChart, SellerReport and SellerScript
			' entities; keep it paired with SellerFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SellerEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SellerChartFieldIndex) As IEntityField2
			' "SellerChartEntity" keeps the capital C of SellerChartFieldIndex; the literal must
			' follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SellerChartEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SellerReportFieldIndex) As IEntityField2
			' "SellerReportEntity" must match SellerReportFieldIndex; a mismatch compiles but
			' returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SellerReportEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SellerScriptFieldIndex) As IEntityField2
			' "SellerScriptEntity" must stay paired with SellerScriptFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SellerScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SellingtemplateFieldIndex) As IEntityField2
			' "SellingtemplateEntity" must match SellingtemplateFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SellingtemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ShortsalecomparableFieldIndex) As IEntityField2
			' "ShortsalecomparableEntity" is one of four Shortsale entities; keep it paired with
			' ShortsalecomparableFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ShortsalecomparableEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ShortsaleformFieldIndex) As IEntityField2
			' "ShortsaleformEntity" must stay paired with ShortsaleformFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ShortsaleformEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ShortsalerequirementFieldIndex) As IEntityField2
			' "ShortsalerequirementEntity" must match ShortsalerequirementFieldIndex; a mismatch
			' compiles but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ShortsalerequirementEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As ShortsaletemplateFieldIndex) As IEntityField2
			' "ShortsaletemplateEntity" must stay paired with ShortsaletemplateFieldIndex so the
			' enum position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ShortsaletemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SupplierFieldIndex) As IEntityField2
			' "SupplierEntity" is a separate name from "SuppliermaterialEntity"; keep it paired
			' with SupplierFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SupplierEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As SuppliermaterialFieldIndex) As IEntityField2
			' "SuppliermaterialEntity" must match SuppliermaterialFieldIndex; a mismatch compiles
			' but returns the wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SuppliermaterialEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As TeamFieldIndex) As IEntityField2
			' "TeamEntity" must stay paired with TeamFieldIndex so the enum position selects one
			' of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TeamEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As TemplateFieldIndex) As IEntityField2
			' "TemplateEntity" is a separate name from every entity ending in template; keep it
			' paired with TemplateFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TemplateEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As TrusteeFieldIndex) As IEntityField2
			' "TrusteeEntity" must match TrusteeFieldIndex; a mismatch compiles but returns the
			' wrong field.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TrusteeEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As UserFieldIndex) As IEntityField2
			' "UserEntity" is a separate name from "UserpermissionEntity"; keep it paired with
			' UserFieldIndex.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("UserEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As UserpermissionFieldIndex) As IEntityField2
			' "UserpermissionEntity" must stay paired with UserpermissionFieldIndex so the enum
			' position selects one of its own fields.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("UserpermissionEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the requested field, mapped onto a property with the specified fieldIndex</summary>
		''' <param name="fieldIndex">Index of the field for which the IEntityField2 instance should be produced</param>
		''' <returns>Fully initialized IEntityField2 object with all required information.</returns>
		Public Shared Function Create(ByVal fieldIndex As WorkEquityScriptFieldIndex) As IEntityField2
			' "WorkEquityScriptEntity" keeps the internal capitals of WorkEquityScriptFieldIndex;
			' the literal must follow the enum name exactly.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("WorkEquityScriptEntity", CInt(fieldIndex)))
		End Function
		''' <summary>Creates a new EntityField2 object which represents the field with the specified name in the specified entity.</summary>
		''' <param name="objectName">Name of the entity to create the field for, e.g.: "CustomerEntity".</param>
		''' <param name="fieldName">Name of the Field as it's mapped in the entity to create the EntityField2 for.</param>
		Public Shared Function Create(ByVal objectName As String, ByVal fieldName As String) As IEntityField2
			' This overload is resolved by name at run time, so a misspelt entity or field name is
			' not caught by the compiler the way a wrong enum type is in the typed overloads. The
			' entity name carries the same Entity suffix the typed overloads use, for example
			' "BuyerEntity" rather than "Buyer", and is passed on unchanged. The field is found by
			' its mapped name instead of by an enum position.
			Return New EntityField2(FieldInfoProviderSingleton.GetInstance().GetFieldInfo(objectName, fieldName))
		End Function

	End Class
End Namespace
