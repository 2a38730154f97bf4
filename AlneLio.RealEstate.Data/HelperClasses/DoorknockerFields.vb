' Supplies the door-knocker entity's twenty-three columns as shared EntityField2 values for
' LLBLGen adapter queries. Each getter passes one DoorknockerFieldIndex member to
' EntityFieldFactory.Create and returns the result, keeping nothing between calls, so reads need
' no order and share no state. The first twenty names match ContractorFields in name and order.
' Among the classes here, only this one has the last three: Doorknockerid, Repid and Password.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity DoorknockerEntity</summary>
    Public Class DoorknockerFields
        ''' <summary>Creates a new DoorknockerFields instance</summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' A Shared property cannot be overridden, so DoorknockerFields.Contactid and
        ''' ContractorFields.Contactid stay independent despite their equal names, and each resolves
        ''' through its own enum type.
        ''' </summary>
        Public Shared ReadOnly Property Contactid as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Contactid)
            End Get
        End Property
        
        Public Shared ReadOnly Property Name as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Name)
            End Get
        End Property
        
        ''' <summary>
        ''' Address, City, State, Zip and County are five separate columns; nothing here combines
        ''' them into one address value.
        ''' </summary>
        Public Shared ReadOnly Property Address as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Address)
            End Get
        End Property
        
        Public Shared ReadOnly Property City as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.City)
            End Get
        End Property
        
        Public Shared ReadOnly Property State as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.State)
            End Get
        End Property
        
        Public Shared ReadOnly Property Zip as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Zip)
            End Get
        End Property
        
        Public Shared ReadOnly Property County as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.County)
            End Get
        End Property
        
        Public Shared ReadOnly Property Phone as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Phone)
            End Get
        End Property
        
        Public Shared ReadOnly Property Fax as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Fax)
            End Get
        End Property
        
        Public Shared ReadOnly Property Workphone as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Workphone)
            End Get
        End Property
        
        Public Shared ReadOnly Property Mobile as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Mobile)
            End Get
        End Property
        
        ''' <summary>
        ''' Email here is a column of the door-knocker entity. In this code it has no tie to
        ''' EmailaccountFields.Email, which comes from a different enum.
        ''' </summary>
        Public Shared ReadOnly Property Email as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Email)
            End Get
        End Property
        
        ''' <summary>
        ''' This class only exposes the two timestamp columns and the two user columns; it does not
        ''' fill them in.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Updatetimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createtimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Createtimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updateuser as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Updateuser)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createuser as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Createuser)
            End Get
        End Property
        
        Public Shared ReadOnly Property Firstname as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Firstname)
            End Get
        End Property
        
        Public Shared ReadOnly Property Lastname as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Lastname)
            End Get
        End Property
        
        Public Shared ReadOnly Property Website as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Website)
            End Get
        End Property
        
        ''' <summary>
        ''' Marketing closes the run of names shared with ContractorFields; the properties after it
        ''' belong to this entity alone.
        ''' </summary>
        Public Shared ReadOnly Property Marketing as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Marketing)
            End Get
        End Property
        
        ''' <summary>
        ''' Doorknockerid sits beside Contactid, and nothing in this class marks which one is the
        ''' key.
        ''' </summary>
        Public Shared ReadOnly Property Doorknockerid as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Doorknockerid)
            End Get
        End Property
        
        ''' <summary>
        ''' Repid is handed out as a plain field. The class holds no relation objects, so any link
        ''' this column has to another entity is not expressed here.
        ''' </summary>
        Public Shared ReadOnly Property Repid as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Repid)
            End Get
        End Property
        
        ''' <summary>
        ''' Password is exposed the same way as every other column: one factory call, with nothing
        ''' applied to the returned field here.
        ''' </summary>
        Public Shared ReadOnly Property Password as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerFieldIndex.Password)
            End Get
        End Property
        
    End Class
End Namespace
