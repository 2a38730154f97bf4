' Exposes the two Appinfo fields as shared properties, each returning the EntityField2 that
' EntityFieldFactory creates for its AppinfoFieldIndex value.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace HelperClasses
    ''' <summary>
    ''' Has only shared members, so callers read them straight off the class, as in
    ''' AppinfoFields.Value.
    ''' </summary>
    Public Class AppinfoFields
        ''' <summary>Creates a new PropertyName field instance</summary>
        Public Shared ReadOnly Property PropertyName() As EntityField2
            Get 
                ' The factory is called on every read.
                Return EntityFieldFactory.Create(AppinfoFieldIndex.PropertyName)
			End Get
        End Property
        ''' <summary>Creates a new Value field instance</summary>
        Public Shared ReadOnly Property Value() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AppinfoFieldIndex.Value)
			End Get
        End Property
    End Class
End Namespace
