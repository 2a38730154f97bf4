Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity Letterschedule which is mapped onto table 'letterschedule'.
	''' </summary>
Public Class LetterscheduleFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Letterscheduleid property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Letterscheduleid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' This class has Updatetimestamp but no Createtimestamp, unlike the other field
            ' classes. Code that sorts by creation time across these tables cannot use this class
            ' for it.
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Letterscheduleid)
        End Get
    End Property
    ''' <summary>The Lettertemplate property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Lettertemplate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Lettertemplate)
        End Get
    End Property
    ''' <summary>The Sheduledate property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Sheduledate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Sheduledate has this spelling in both the property and LetterscheduleFieldIndex, so
            ' callers must use it exactly as it stands.
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Sheduledate)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Createuser)
        End Get
    End Property
    ''' <summary>The Lettercampaign property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Lettercampaign() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Lettercampaign is a column of letterschedule itself, so a predicate comparing it
            ' with a known value stays on this table without a join.
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Lettercampaign)
        End Get
    End Property
    ''' <summary>The Printdate property of the Entity Letterschedule<br/><br/></summary>
    Public Shared ReadOnly Property Printdate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterscheduleFieldIndex.Printdate)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
