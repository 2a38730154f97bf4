Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace HelperClasses
    ''' <summary>
    ''' Each property returns an EntityField2 built from the matching AreaFieldIndex member. The
    ''' factory is called again on every read, and nothing is held in this class. Adjusting a
    ''' returned field, for example giving it an alias for a self-join, affects only that returned
    ''' instance and not later reads.
    ''' </summary>
    Public Class AreaFields
        ''' <summary>Creates a new Areaname field instance</summary>
        Public Shared ReadOnly Property Areaname() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Areaname)
			End Get
        End Property
        ''' <summary>Creates a new City field instance</summary>
        Public Shared ReadOnly Property City() As EntityField2
            Get 
                ' City, Zip and State share their names with AgentFields, but these come from
                ' AreaFieldIndex. Mixing the two sets in one predicate compares columns of
                ' different entities.
                Return EntityFieldFactory.Create(AreaFieldIndex.City)
			End Get
        End Property
        ''' <summary>Creates a new Zip field instance</summary>
        Public Shared ReadOnly Property Zip() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Zip)
			End Get
        End Property
        ''' <summary>Creates a new Onebedrent field instance</summary>
        Public Shared ReadOnly Property Onebedrent() As EntityField2
            Get 
                ' Onebedrent through Fivebedrent are five separate columns, one index member each.
                ' A filter or sort on one of them says nothing about the others, so a condition
                ' across all five needs five separate fields.
                Return EntityFieldFactory.Create(AreaFieldIndex.Onebedrent)
			End Get
        End Property
        ''' <summary>Creates a new Twobedrent field instance</summary>
        Public Shared ReadOnly Property Twobedrent() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Twobedrent)
			End Get
        End Property
        ''' <summary>Creates a new Threebedrent field instance</summary>
        Public Shared ReadOnly Property Threebedrent() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Threebedrent)
			End Get
        End Property
        ''' <summary>Creates a new Fourbedrent field instance</summary>
        Public Shared ReadOnly Property Fourbedrent() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Fourbedrent)
			End Get
        End Property
        ''' <summary>Creates a new Fivebedrent field instance</summary>
        Public Shared ReadOnly Property Fivebedrent() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Fivebedrent)
			End Get
        End Property
        ''' <summary>Creates a new Createuser field instance</summary>
        Public Shared ReadOnly Property Createuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Createuser)
			End Get
        End Property
        ''' <summary>Creates a new Updateuser field instance</summary>
        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Updateuser)
			End Get
        End Property
        ''' <summary>Creates a new Createtimestamp field instance</summary>
        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Createtimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Updatetimestamp field instance</summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Updatetimestamp)
			End Get
        End Property
        ''' <summary>Creates a new Averagesalary field instance</summary>
        Public Shared ReadOnly Property Averagesalary() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Averagesalary)
			End Get
        End Property
        ''' <summary>Creates a new Daysonmarket field instance</summary>
        Public Shared ReadOnly Property Daysonmarket() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Daysonmarket)
			End Get
        End Property
        ''' <summary>Creates a new Description field instance</summary>
        Public Shared ReadOnly Property Description() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Description)
			End Get
        End Property
        ''' <summary>Creates a new Beds field instance</summary>
        Public Shared ReadOnly Property Beds() As EntityField2
            Get 
                ' Beds, Baths, Squarefeet and Year are separate fields from the rent columns
                ' above. Each one needs its own field read when it is used in a sort or filter.
                Return EntityFieldFactory.Create(AreaFieldIndex.Beds)
			End Get
        End Property
        ''' <summary>Creates a new Baths field instance</summary>
        Public Shared ReadOnly Property Baths() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Baths)
			End Get
        End Property
        ''' <summary>Creates a new Squarefeet field instance</summary>
        Public Shared ReadOnly Property Squarefeet() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Squarefeet)
			End Get
        End Property
        ''' <summary>Creates a new Year field instance</summary>
        Public Shared ReadOnly Property Year() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Year)
			End Get
        End Property
        ''' <summary>Creates a new Averageprice field instance</summary>
        Public Shared ReadOnly Property Averageprice() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Averageprice)
			End Get
        End Property
        ''' <summary>Creates a new Propertytype field instance</summary>
        Public Shared ReadOnly Property Propertytype() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Propertytype)
			End Get
        End Property
        ''' <summary>Creates a new Insurance field instance</summary>
        Public Shared ReadOnly Property Insurance() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Insurance)
			End Get
        End Property
        ''' <summary>Creates a new Taxes field instance</summary>
        Public Shared ReadOnly Property Taxes() As EntityField2
            Get 
                Return EntityFieldFactory.Create(AreaFieldIndex.Taxes)
			End Get
        End Property
        ''' <summary>Creates a new State field instance</summary>
        Public Shared ReadOnly Property State() As EntityField2
            Get 
                ' State is listed apart from City and Zip in this class, but it is still an
                ' AreaFieldIndex field like the others.
                Return EntityFieldFactory.Create(AreaFieldIndex.State)
			End Get
        End Property
        ''' <summary>Creates a new Areaid field instance</summary>
        Public Shared ReadOnly Property Areaid() As EntityField2
            Get 
                ' Areaid is a separate field from the Area_ members of AreacostestimateFields and
                ' ArearepairestimateFields. Each of those is built from its own index enum, not
                ' from AreaFieldIndex.
                Return EntityFieldFactory.Create(AreaFieldIndex.Areaid)
			End Get
        End Property
    End Class
End Namespace
