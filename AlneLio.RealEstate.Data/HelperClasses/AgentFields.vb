Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace HelperClasses
    ''' <summary>
    ''' Each property returns an EntityField2 built from the matching AgentFieldIndex member, for
    ''' use in filters, sorts and projections. Nothing is cached in this class: every read calls the
    ''' factory again. Changes made to a returned field, such as an alias or an aggregate, are not
    ''' kept here and do not carry over to the next read of the same property.
    ''' </summary>
    Public Class AgentFields
        ''' <summary>Creates a new Contactid field instance</summary>
        Public Shared ReadOnly Property Contactid() As EntityField2
            Get 
                ' Contactid and Agentid come from separate index members. A filter on one of them
                ' does not constrain the other.
                Return EntityFieldFactory.Create(AgentFieldIndex.Contactid)
			End Get
        End Property
        ''' <summary>Creates a new Name field instance</summary>
        Public Shared ReadOnly Property Name() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Name)
			End Get
        End Property
        ''' <summary>Creates a new Address field instance</summary>
        Public Shared ReadOnly Property Address() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Address)
			End Get
        End Property
        ''' <summary>Creates a new City field instance</summary>
        Public Shared ReadOnly Property City() As EntityField2
            Get 
                ' City, State and Zip also appear in AreaFields. These resolve through
                ' AgentFieldIndex, so they name the agent entity's columns even though the names
                ' match. A query that uses both sets depends on which class each field came from,
                ' not on the name.
                Return EntityFieldFactory.Create(AgentFieldIndex.City)
			End Get
        End Property
        ''' <summary>Creates a new State field instance</summary>
        Public Shared ReadOnly Property State() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.State)
			End Get
        End Property
        ''' <summary>Creates a new Zip field instance</summary>
        Public Shared ReadOnly Property Zip() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Zip)
			End Get
        End Property
        ''' <summary>Creates a new County field instance</summary>
        Public Shared ReadOnly Property County() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.County)
			End Get
        End Property
        ''' <summary>Creates a new Phone field instance</summary>
        Public Shared ReadOnly Property Phone() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Phone)
			End Get
        End Property
        ''' <summary>Creates a new Fax field instance</summary>
        Public Shared ReadOnly Property Fax() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Fax)
			End Get
        End Property
        ''' <summary>Creates a new Workphone field instance</summary>
        Public Shared ReadOnly Property Workphone() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Workphone)
			End Get
        End Property
        ''' <summary>Creates a new Mobile field instance</summary>
        Public Shared ReadOnly Property Mobile() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Mobile)
			End Get
        End Property
        ''' <summary>Creates a new Email field instance</summary>
        Public Shared ReadOnly Property Email() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Email)
			End Get
        End Property
        ''' <summary>Creates a new Updatetimestamp field instance</summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get 
                ' Updatetimestamp, Createtimestamp, Updateuser and Createuser appear under the
                ' same names in the Area and estimate field classes too. Only the ones read here
                ' are tied to the agent entity.
                Return EntityFieldFactory.Create(AgentFieldIndex.Updatetimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Createtimestamp field instance</summary>
        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Createtimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Updateuser field instance</summary>
        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Updateuser)
			End Get
        End Property
        ''' <summary>Creates a new Createuser field instance</summary>
        Public Shared ReadOnly Property Createuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Createuser)
			End Get
        End Property
        ''' <summary>Creates a new Firstname field instance</summary>
        Public Shared ReadOnly Property Firstname() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Firstname)
			End Get
        End Property
        ''' <summary>Creates a new Lastname field instance</summary>
        Public Shared ReadOnly Property Lastname() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Lastname)
			End Get
        End Property
        ''' <summary>Creates a new Website field instance</summary>
        Public Shared ReadOnly Property Website() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Website)
			End Get
        End Property
        ''' <summary>Creates a new Marketing field instance</summary>
        Public Shared ReadOnly Property Marketing() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Marketing)
			End Get
        End Property
        ''' <summary>Creates a new Agentid field instance</summary>
        Public Shared ReadOnly Property Agentid() As EntityField2
            Get 
                ' The column is fixed by the AgentFieldIndex member passed to the factory, not by
                ' the property name. A property and its index member have to be renamed together,
                ' or the property will name a different column.
                Return EntityFieldFactory.Create(AgentFieldIndex.Agentid)
			End Get
        End Property
        ''' <summary>Creates a new Companyname field instance</summary>
        Public Shared ReadOnly Property Companyname() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AgentFieldIndex.Companyname)
			End Get
        End Property
    End Class
End Namespace
