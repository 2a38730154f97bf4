' Exposes every column of the contact entity as a shared EntityField2 property for LLBLGen adapter
' queries. Each getter turns one ContactFieldIndex member into a field through
' EntityFieldFactory.Create and casts it. No state is kept, so the getters can be read in any
' order and as often as needed.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

    ''' <summary>Field Creation Class for entity ContactEntity</summary>
    Public Class ContactFields
        ''' <summary>Creates a new ContactFields class</summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets the Contactid field</summary>
        Public Shared ReadOnly Property Contactid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Each read of Contactid calls the factory afresh. Keep the result in a local when
                ' the same field object is needed in several clauses.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Contactid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Name field</summary>
        Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Name, Firstname and Lastname are three separate enum members. A filter on Name
                ' does not match on Firstname or Lastname unless those fields are added to the
                ' predicate too.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Name), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Address field</summary>
        Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Address), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the City field</summary>
        Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.City), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the State field</summary>
        Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' ComparablepropertyFields.State reads a different enum, so it addresses the
                ' comparable property entity. Use this property for contact queries.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.State), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Zip field</summary>
        Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Zip), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the County field</summary>
        Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.County), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Phone field</summary>
        Public Shared ReadOnly Property Phone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Phone, Fax, Workphone and Mobile each read their own enum member. A search
                ' across all of them has to combine four separate predicates.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Phone), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Fax field</summary>
        Public Shared ReadOnly Property Fax() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Fax), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Workphone field</summary>
        Public Shared ReadOnly Property Workphone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Workphone), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Mobile field</summary>
        Public Shared ReadOnly Property Mobile() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Mobile), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Email field</summary>
        Public Shared ReadOnly Property Email() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The getter does no validation of Email values. It only supplies the field object
                ' that filters and sorts are built on.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Email), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updatetimestamp field</summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' As in ComparablepropertyFields, Updatetimestamp is declared before
                ' Createtimestamp. That order has no effect on either result.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createtimestamp field</summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updateuser field</summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createuser field</summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Firstname field</summary>
        Public Shared ReadOnly Property Firstname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Firstname and Lastname are resolved independently. A sort by last name then
                ' first name reads Lastname first and Firstname second.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Firstname), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Lastname field</summary>
        Public Shared ReadOnly Property Lastname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Lastname), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Website field</summary>
        Public Shared ReadOnly Property Website() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The CType cast throws InvalidCastException if the factory returns something
                ' other than an EntityField2 for this member. It returns Nothing if the factory
                ' returns Nothing.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Website), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Marketing field</summary>
        Public Shared ReadOnly Property Marketing() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Marketing comes last in the class, but position has no meaning here. A new
                ' contact column needs only a new ContactFieldIndex member and a getter of this
                ' form.
                Return CType(EntityFieldFactory.Create(ContactFieldIndex.Marketing), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class
End Namespace
