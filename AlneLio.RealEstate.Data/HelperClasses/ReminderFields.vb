Imports System
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.InheritanceInfoProviders
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity ReminderEntity</summary>
Public Class ReminderFields
	''' <summary>Creates a new ReminderFields.Reminderid field instance</summary>
	Public Shared ReadOnly Property Reminderid() As EntityField2 
 			Get
				' All members are Shared and nothing is held in the class. Each read calls
				' EntityFieldFactory again instead of handing back a stored field.
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Reminderid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Enddate field instance</summary>
	Public Shared ReadOnly Property Enddate() As EntityField2 
 			Get
				' CType throws InvalidCastException if the factory result is not an EntityField2.
				' A Nothing result passes through unchanged.
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Enddate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Description field instance</summary>
	Public Shared ReadOnly Property Description() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Description), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Subject field instance</summary>
	Public Shared ReadOnly Property Subject() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Subject), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Recurrencepattern field instance</summary>
	Public Shared ReadOnly Property Recurrencepattern() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Recurrencepattern), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Remindertype field instance</summary>
	Public Shared ReadOnly Property Remindertype() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Remindertype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Startdate field instance</summary>
	Public Shared ReadOnly Property Startdate() As EntityField2 
 			Get
				' Startdate and Enddate are separate fields, each with its own ReminderFieldIndex
				' member. Neither is derived from the other here.
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Startdate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Reminderinfo field instance</summary>
	Public Shared ReadOnly Property Reminderinfo() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Reminderinfo), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Status field instance</summary>
	Public Shared ReadOnly Property Status() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Status), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Label field instance</summary>
	Public Shared ReadOnly Property Label() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Label), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Location field instance</summary>
	Public Shared ReadOnly Property Location() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Location), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Eventtype field instance</summary>
	Public Shared ReadOnly Property Eventtype() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Eventtype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Allday field instance</summary>
	Public Shared ReadOnly Property Allday() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Allday), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				' Updatetimestamp precedes Createtimestamp here. The order has no effect, since
				' each property picks its field by enum member.
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new ReminderFields.User field instance</summary>
	Public Shared ReadOnly Property User() As EntityField2 
 			Get
				' This class exposes a single User field and no Createuser or Updateuser
				' accessors, unlike the other field classes.
				Return CType(EntityFieldFactory.Create(ReminderFieldIndex.User), EntityField2)
			End Get
	End Property

End Class
End Namespace
