' Supplies the contractor entity's twenty-five columns as shared EntityField2 values for LLBLGen
' adapter queries. Every getter passes exactly one ContractorFieldIndex member to
' EntityFieldFactory.Create and returns the result unchanged, with no caching, checking or shared
' state, so the properties can be read in any order and from any number of places. The first
' twenty properties have the same names, in the same order, as the first twenty in
' DoorknockerFields. They resolve through a different enum, so each class's fields come from its
' own entity's index.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity ContractorEntity</summary>
    Public Class ContractorFields
        ''' <summary>Creates a new ContractorFields instance</summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Contactid and Contractorid are both exposed, and nothing here marks either one as the
        ''' key column.
        ''' </summary>
        Public Shared ReadOnly Property Contactid as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Contactid)
            End Get
        End Property
        
        ''' <summary>
        ''' Name, Firstname and Lastname are separate columns; this class does not join them or
        ''' derive one from the others.
        ''' </summary>
        Public Shared ReadOnly Property Name as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Name)
            End Get
        End Property
        
        Public Shared ReadOnly Property Address as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Address)
            End Get
        End Property
        
        Public Shared ReadOnly Property City as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.City)
            End Get
        End Property
        
        Public Shared ReadOnly Property State as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.State)
            End Get
        End Property
        
        Public Shared ReadOnly Property Zip as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Zip)
            End Get
        End Property
        
        Public Shared ReadOnly Property County as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.County)
            End Get
        End Property
        
        ''' <summary>
        ''' Phone, Fax, Workphone and Mobile are four distinct fields, so a filter built on one of
        ''' them does not look at the other three.
        ''' </summary>
        Public Shared ReadOnly Property Phone as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Phone)
            End Get
        End Property
        
        Public Shared ReadOnly Property Fax as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Fax)
            End Get
        End Property
        
        Public Shared ReadOnly Property Workphone as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Workphone)
            End Get
        End Property
        
        Public Shared ReadOnly Property Mobile as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Mobile)
            End Get
        End Property
        
        Public Shared ReadOnly Property Email as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Email)
            End Get
        End Property
        
        ''' <summary>
        ''' The two timestamp columns and the two user columns are exposed like any other column;
        ''' nothing in this class sets or updates their values.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Updatetimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createtimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Createtimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updateuser as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Updateuser)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createuser as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Createuser)
            End Get
        End Property
        
        Public Shared ReadOnly Property Firstname as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Firstname)
            End Get
        End Property
        
        Public Shared ReadOnly Property Lastname as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Lastname)
            End Get
        End Property
        
        Public Shared ReadOnly Property Website as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Website)
            End Get
        End Property
        
        ''' <summary>
        ''' Marketing is the last of the twenty properties that share a name with DoorknockerFields;
        ''' the ones after it appear only in this class among the classes here.
        ''' </summary>
        Public Shared ReadOnly Property Marketing as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Marketing)
            End Get
        End Property
        
        Public Shared ReadOnly Property Contractorid as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Contractorid)
            End Get
        End Property
        
        Public Shared ReadOnly Property Companyname as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Companyname)
            End Get
        End Property
        
        ''' <summary>
        ''' Contractortype and Leadtype are returned as plain fields, and no allowed values are
        ''' enforced here.
        ''' </summary>
        Public Shared ReadOnly Property Contractortype as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Contractortype)
            End Get
        End Property
        
        Public Shared ReadOnly Property Leadtype as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Leadtype)
            End Get
        End Property
        
        ''' <summary>
        ''' A new column needs both a ContractorFieldIndex member and a getter in this same pattern
        ''' before it can be reached as a ContractorFields property.
        ''' </summary>
        Public Shared ReadOnly Property Licensenumber as EntityField2
            Get
                return EntityFieldFactory.Create(ContractorFieldIndex.Licensenumber)
            End Get
        End Property
        
    End Class
End Namespace
