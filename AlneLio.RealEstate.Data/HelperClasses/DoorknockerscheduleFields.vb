' Supplies the door-knocker schedule entity's eleven columns as shared EntityField2 values, each
' returned from EntityFieldFactory.Create for one DoorknockerscheduleFieldIndex member. The class
' has no state and an empty constructor. Its properties can therefore be used directly as operands
' when composing LLBLGen filters, sorts and field lists, with no required call order.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity DoorknockerscheduleEntity</summary>
    Public Class DoorknockerscheduleFields
        ''' <summary>Creates a new DoorknockerscheduleFields instance</summary>
        Public Sub New()
        End Sub
        Public Shared ReadOnly Property Scheduleid as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Scheduleid)
            End Get
        End Property
        
        ''' <summary>
        ''' Doorknocker and Property are returned as plain fields, and this class holds no relation
        ''' objects, so it does not on its own join them to other entities.
        ''' </summary>
        Public Shared ReadOnly Property Doorknocker as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Doorknocker)
            End Get
        End Property
        
        ''' <summary>
        ''' The brackets let the keyword Property serve as a name, both for this member and for the
        ''' enum member it passes to the factory.
        ''' </summary>
        Public Shared ReadOnly Property [Property] as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.[Property])
            End Get
        End Property
        
        Public Shared ReadOnly Property Subject as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Subject)
            End Get
        End Property
        
        ''' <summary>
        ''' Scheduledate is separate from the two timestamp columns below, and nothing here relates
        ''' the three.
        ''' </summary>
        Public Shared ReadOnly Property Scheduledate as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Scheduledate)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updatetimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Updatetimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createtimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Createtimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createuser as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Createuser)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updateuser as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Updateuser)
            End Get
        End Property
        
        ''' <summary>
        ''' Status and Label are exposed as plain fields; this class places no limits on the values
        ''' they hold.
        ''' </summary>
        Public Shared ReadOnly Property Status as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Status)
            End Get
        End Property
        
        Public Shared ReadOnly Property Label as EntityField2
            Get
                return EntityFieldFactory.Create(DoorknockerscheduleFieldIndex.Label)
            End Get
        End Property
        
    End Class
End Namespace
