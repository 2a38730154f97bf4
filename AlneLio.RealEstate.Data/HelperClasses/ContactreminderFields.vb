' Supplies the contact-reminder entity's four columns as shared EntityField2 values, each obtained
' by passing one ContactreminderFieldIndex member to EntityFieldFactory.Create. The class keeps no
' state and its constructor is empty, so the properties are read straight off the type when
' building LLBLGen filters, sorts or field lists.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity ContactreminderEntity</summary>
    Public Class ContactreminderFields
        ''' <summary>Creates a new ContactreminderFields instance</summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The enum member, not the property name, decides which column the factory returns, so the
        ''' two must stay paired when either is renamed.
        ''' </summary>
        Public Shared ReadOnly Property Reminder as EntityField2
            Get
                return EntityFieldFactory.Create(ContactreminderFieldIndex.Reminder)
            End Get
        End Property
        
        Public Shared ReadOnly Property Contact as EntityField2
            Get
                return EntityFieldFactory.Create(ContactreminderFieldIndex.Contact)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updatetimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContactreminderFieldIndex.Updatetimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createtimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContactreminderFieldIndex.Createtimestamp)
            End Get
        End Property
        
    End Class
End Namespace
