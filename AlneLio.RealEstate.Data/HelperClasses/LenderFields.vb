Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity Lender which is mapped onto table 'lender'.
	''' </summary>
Public Class LenderFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Contactid property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Contactid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Nothing is stored in this class, and every read calls the factory again. Code that
            ' sets an alias, aggregate or expression on a field should keep that field in a local
            ' and reuse it, not read the property a second time. The EntityField2 result is the
            ' adapter-model field type, meant for predicates, sorts and fetches run through an
            ' adapter.
            Return EntityFieldFactory.Create(LenderFieldIndex.Contactid)
        End Get
    End Property
    ''' <summary>The Name property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Each accessor passes the factory the LenderFieldIndex member with the same name, and
            ' that member alone picks the column. Renaming or removing a member in the enum breaks
            ' only the matching property here, and it does so at compile time.
            Return EntityFieldFactory.Create(LenderFieldIndex.Name)
        End Get
    End Property
    ''' <summary>The Address property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Address)
        End Get
    End Property
    ''' <summary>The City property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.City)
        End Get
    End Property
    ''' <summary>The State property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.State)
        End Get
    End Property
    ''' <summary>The Zip property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Zip)
        End Get
    End Property
    ''' <summary>The County property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.County)
        End Get
    End Property
    ''' <summary>The Phone property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Phone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Phone)
        End Get
    End Property
    ''' <summary>The Fax property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Fax() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Fax)
        End Get
    End Property
    ''' <summary>The Workphone property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Workphone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Workphone)
        End Get
    End Property
    ''' <summary>The Mobile property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Mobile() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Mobile)
        End Get
    End Property
    ''' <summary>The Email property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Email() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Email)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Updatetimestamp, Createtimestamp, Updateuser and Createuser recur under the same
            ' names in the other field classes, except that LetterscheduleFields has no
            ' Createtimestamp. Shared sorting or audit filters built on these names have to allow
            ' for that gap.
            Return EntityFieldFactory.Create(LenderFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Createtimestamp property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Createtimestamp)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Createuser)
        End Get
    End Property
    ''' <summary>The Firstname property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Firstname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Firstname)
        End Get
    End Property
    ''' <summary>The Lastname property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Lastname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Lastname)
        End Get
    End Property
    ''' <summary>The Website_Contact property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Website_Contact() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Website_Contact)
        End Get
    End Property
    ''' <summary>The Marketing property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Marketing() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Marketing)
        End Get
    End Property
    ''' <summary>The Lenderid property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Lenderid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Lender exposes both Contactid and Lenderid as separate fields, so a filter or sort
            ' must name whichever one the caller means.
            Return EntityFieldFactory.Create(LenderFieldIndex.Lenderid)
        End Get
    End Property
    ''' <summary>The Fundingtime property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Fundingtime() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Fundingtime)
        End Get
    End Property
    ''' <summary>The Maxltv property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Maxltv() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Maxltv)
        End Get
    End Property
    ''' <summary>The Fmvdetermination property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Fmvdetermination() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Fmvdetermination)
        End Get
    End Property
    ''' <summary>The Propertytypes property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Propertytypes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Propertytypes)
        End Get
    End Property
    ''' <summary>The Dealtypes property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Dealtypes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Dealtypes)
        End Get
    End Property
    ''' <summary>The Loanterm property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Loanterm() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Loanterm)
        End Get
    End Property
    ''' <summary>The Lendingarea property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Lendingarea() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Lendingarea)
        End Get
    End Property
    ''' <summary>The Documentation property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Documentation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Documentation)
        End Get
    End Property
    ''' <summary>The Minloanamount property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Minloanamount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Minloanamount)
        End Get
    End Property
    ''' <summary>The Maxloanamount property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Maxloanamount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Maxloanamount)
        End Get
    End Property
    ''' <summary>The Lienpositions property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Lienpositions() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Lienpositions)
        End Get
    End Property
    ''' <summary>The Approvaltime property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Approvaltime() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Approvaltime)
        End Get
    End Property
    ''' <summary>The Website property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Website() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Website)
        End Get
    End Property
    ''' <summary>The Credittypes property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Credittypes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Credittypes)
        End Get
    End Property
    ''' <summary>The Companyname property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Companyname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Companyname)
        End Get
    End Property
    ''' <summary>The Prepaymentpenalty property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Prepaymentpenalty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Prepaymentpenalty)
        End Get
    End Property
    ''' <summary>The Points property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Points() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Points)
        End Get
    End Property
    ''' <summary>The Paymenttype property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Paymenttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Paymenttype)
        End Get
    End Property
    ''' <summary>The Minficoscore property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Minficoscore() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Minficoscore)
        End Get
    End Property
    ''' <summary>The Interestrate property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Interestrate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Interestrate)
        End Get
    End Property
    ''' <summary>The Notetypes property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Notetypes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Notetypes)
        End Get
    End Property
    ''' <summary>The Yield property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Yield() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Yield)
        End Get
    End Property
    ''' <summary>The Itv property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Itv() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Itv)
        End Get
    End Property
    ''' <summary>The Privatetype property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Privatetype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Privatetype)
        End Get
    End Property
    ''' <summary>The Ficoscore property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Ficoscore() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Ficoscore)
        End Get
    End Property
    ''' <summary>The Grosssalary property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Grosssalary() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Grosssalary)
        End Get
    End Property
    ''' <summary>The Socialsecurity property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Socialsecurity() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Socialsecurity)
        End Get
    End Property
    ''' <summary>The Advisortypes property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Advisortypes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Advisortypes)
        End Get
    End Property
    ''' <summary>The Leadtype property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Leadtype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderFieldIndex.Leadtype)
        End Get
    End Property
    ''' <summary>The Discriminator property of the Entity Lender<br/><br/></summary>
    Public Shared ReadOnly Property Discriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' This property is spelled Discriminator, but LenderChartFields and LenderReportFields
            ' spell theirs Descriminator. Code that looks up fields by name across these classes
            ' has to use each class's own spelling.
            Return EntityFieldFactory.Create(LenderFieldIndex.Discriminator)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
