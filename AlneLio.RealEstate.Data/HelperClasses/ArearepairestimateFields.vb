Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace HelperClasses
    ''' <summary>
    ''' This class has the same member names as AreacostestimateFields, but every field here is
    ''' built from ArearepairestimateFieldIndex. A field taken from the cost class will not refer to
    ''' this entity, even when the names match.
    ''' </summary>
    Public Class ArearepairestimateFields
        ''' <summary>Creates a new Estimateid field instance</summary>
        Public Shared ReadOnly Property Estimateid() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Estimateid)
			End Get
        End Property
        ''' <summary>Creates a new Updatetimestamp field instance</summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Updatetimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Createtimestamp field instance</summary>
        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Createtimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Updateuser field instance</summary>
        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Updateuser)
			End Get
        End Property
        ''' <summary>Creates a new Createuser field instance</summary>
        Public Shared ReadOnly Property Createuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Createuser)
			End Get
        End Property
        ''' <summary>Creates a new Estimatename field instance</summary>
        Public Shared ReadOnly Property Estimatename() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Estimatename)
			End Get
        End Property
        ''' <summary>Creates a new Action field instance</summary>
        Public Shared ReadOnly Property Action() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Action)
			End Get
        End Property
        ''' <summary>Creates a new Estimatetype field instance</summary>
        Public Shared ReadOnly Property Estimatetype() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Estimatetype)
			End Get
        End Property
        ''' <summary>Creates a new Amount field instance</summary>
        Public Shared ReadOnly Property Amount() As EntityField2
            Get 
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Amount)
			End Get
        End Property
        ''' <summary>Creates a new Discriminator field instance</summary>
        Public Shared ReadOnly Property Discriminator() As EntityField2
            Get 
                ' Discriminator goes through the same factory call as the other members. Nothing
                ' in this class reads, sets or checks its value.
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Discriminator)
			End Get
        End Property
        ''' <summary>Creates a new Area_ field instance</summary>
        Public Shared ReadOnly Property Area_() As EntityField2
            Get 
                ' Area_ comes from ArearepairestimateFieldIndex.Area_. It is a different field
                ' from AreacostestimateFields.Area_ and from AreaFields.Areaid, and a condition
                ' linking them must name both fields explicitly.
                Return EntityFieldFactory.Create(ArearepairestimateFieldIndex.Area_)
			End Get
        End Property
    End Class
End Namespace
