Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity Lettercampaign which is mapped onto table 'lettercampaign'.
	''' </summary>
Public Class LettercampaignFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Lettercampaignid property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Lettercampaignid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Every read builds the field anew through the factory. No setting made on one
            ' returned field is held by this class for the next read.
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Lettercampaignid)
        End Get
    End Property
    ''' <summary>The Startdate property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Startdate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Startdate)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Createtimestamp property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Createtimestamp)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Createuser)
        End Get
    End Property
    ''' <summary>The Campaignname property of the Entity Lettercampaign<br/><br/></summary>
    Public Shared ReadOnly Property Campaignname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LettercampaignFieldIndex.Campaignname)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
