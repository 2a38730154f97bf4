Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity Letterrecipient which is mapped onto table 'letterrecipient'.
	''' </summary>
Public Class LetterrecipientFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Letterschedule property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Letterschedule() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' No property here is named as an id. Filters that must single out a recipient row can
            ' only use Letterschedule and Contact, since the remaining fields are the audit
            ' columns.
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Letterschedule)
        End Get
    End Property
    ''' <summary>The Contact property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Contact() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Contact)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Createtimestamp property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Createtimestamp)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity Letterrecipient<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LetterrecipientFieldIndex.Createuser)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
