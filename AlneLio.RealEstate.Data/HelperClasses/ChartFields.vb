' Exposes each column of the chart entity and of the comparable chart entity as a shared read-only
' property that returns an LLBLGen EntityField2. Callers use these fields when building
' adapter-style filters, sort clauses and field lists. Each getter passes one member of a field
' index enum to EntityFieldFactory.Create and casts the result. The enum member, not the property
' name, therefore decides which column comes back. The two classes have the same property names
' but read different enums. Neither keeps any state, so the getters can be read in any order and
' from any caller.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

    ''' <summary>Field Creation Class for entity ChartEntity</summary>
    Public Class ChartFields
        ''' <summary>Creates a new ChartFields class</summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets the Chartid field</summary>
        Public Shared ReadOnly Property Chartid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Nothing is cached here, because Create is called again on every read. If one
                ' field object must be used in two places of the same query, read the property
                ' once into a local.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Chartid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Name field</summary>
        Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' CType is a checked conversion. If Create hands back an object that is not an
                ' EntityField2, the read throws InvalidCastException. If Create returns Nothing,
                ' the property returns Nothing with no error.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Name), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Description field</summary>
        Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Adding a column to this entity takes two changes: a new ChartFieldIndex member
                ' and a getter of this same shape. The property alone selects nothing, since only
                ' the enum member reaches the factory.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Description), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Charttype field</summary>
        Public Shared ReadOnly Property Charttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Any type or mapping on the returned field comes from what the factory attaches
                ' to ChartFieldIndex.Charttype. This class does not inspect or validate it.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Charttype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createtimestamp field</summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Building the field through this property keeps EntityFieldFactory the single
                ' place that turns the enum member into a field object. Constructing the field by
                ' hand elsewhere would bypass that.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updatetimestamp field</summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Each getter stands alone and none reads another. Reading Updatetimestamp before
                ' or after Createtimestamp makes no difference to either result.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createuser field</summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' A read from several threads at once only touches the shared factory. This class
                ' holds no fields of its own that could be raced on.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updateuser field</summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Descriminator field</summary>
        Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The property keeps the spelling of the enum member
                ' ChartFieldIndex.Descriminator. Renaming only one of the two breaks compilation
                ' of this getter.
                Return CType(EntityFieldFactory.Create(ChartFieldIndex.Descriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class

    ''' <summary>Field Creation Class for entity ComparableChartEntity</summary>
    Public Class ComparableChartFields
        ''' <summary>Creates a new ComparableChartFields class</summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets the Chartid field</summary>
        Public Shared ReadOnly Property Chartid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' This has the same shape as ChartFields.Chartid but is indexed by
                ' ComparableChartFieldIndex, so the field belongs to the comparable chart entity.
                ' Using the wrong class in a query still compiles, because both return
                ' EntityField2, yet it addresses the other entity.
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Chartid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Name field</summary>
        Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Name), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Description field</summary>
        Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Description), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Charttype field</summary>
        Public Shared ReadOnly Property Charttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Charttype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createtimestamp field</summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Every member of this class must name a ComparableChartFieldIndex value. Pasting
                ' a ChartFieldIndex member here would compile only if the factory has an overload
                ' for that enum, and would then return the chart entity's field.
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updatetimestamp field</summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createuser field</summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updateuser field</summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Descriminator field</summary>
        Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Like ChartFields.Descriminator, this property mirrors the spelling of its enum
                ' member, so the two must be renamed together.
                Return CType(EntityFieldFactory.Create(ComparableChartFieldIndex.Descriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class
End Namespace
