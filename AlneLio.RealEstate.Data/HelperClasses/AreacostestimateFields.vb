Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace HelperClasses
    ''' <summary>
    ''' This class and ArearepairestimateFields expose the same member names. Each class resolves
    ''' them through its own index enum, so fields from the two classes are not interchangeable in a
    ''' predicate or sort. Every read calls the factory again, and nothing is cached here.
    ''' </summary>
    Public Class AreacostestimateFields
        ''' <summary>Creates a new Estimateid field instance</summary>
        Public Shared ReadOnly Property Estimateid() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Estimateid)
			End Get
        End Property
        ''' <summary>Creates a new Updatetimestamp field instance</summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Updatetimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Createtimestamp field instance</summary>
        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Createtimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Updateuser field instance</summary>
        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Updateuser)
			End Get
        End Property
        ''' <summary>Creates a new Createuser field instance</summary>
        Public Shared ReadOnly Property Createuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Createuser)
			End Get
        End Property
        ''' <summary>Creates a new Estimatename field instance</summary>
        Public Shared ReadOnly Property Estimatename() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Estimatename)
			End Get
        End Property
        ''' <summary>Creates a new Action field instance</summary>
        Public Shared ReadOnly Property Action() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Action)
			End Get
        End Property
        ''' <summary>Creates a new Estimatetype field instance</summary>
        Public Shared ReadOnly Property Estimatetype() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Estimatetype)
			End Get
        End Property
        ''' <summary>Creates a new Amount field instance</summary>
        Public Shared ReadOnly Property Amount() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Amount)
			End Get
        End Property
        ''' <summary>Creates a new Discriminator field instance</summary>
        Public Shared ReadOnly Property Discriminator() As EntityField2
            Get 
                ' Discriminator is read through the same factory call as every other member.
                ' Nothing in this class sets or checks its value.
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Discriminator)
			End Get
        End Property
        ''' <summary>Creates a new Area_ field instance</summary>
        Public Shared ReadOnly Property Area_() As EntityField2
            Get 
                ' Area_ comes from AreacostestimateFieldIndex.Area_, not from AreaFields.
                ' Comparing it with AreaFields.Areaid in a filter joins two different entities'
                ' columns.
                Return EntityFieldFactory.Create(AreacostestimateFieldIndex.Area_)
			End Get
        End Property
    End Class
End Namespace
