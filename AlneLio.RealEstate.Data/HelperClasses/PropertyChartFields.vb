Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses

    ''' <summary>
    ''' Shared accessors for the PropertyChart fields. Like the other field classes, it keeps no
    ''' state, and each read calls the factory again.
    ''' </summary>
    Public Class PropertyChartFields

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Chartid
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Chartid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Every property here passes a PropertyChartFieldIndex member. The results
                ' therefore belong to PropertyChart even where a name also appears in
                ' PropertybuyerFields or PropertycostestimateFields, as with Description,
                ' Createtimestamp, Updatetimestamp, Createuser and Updateuser. Pick the class by
                ' entity, not by field name.
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Chartid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Name
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Name), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Description
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Description), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Charttype
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Charttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Charttype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Createtimestamp
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Updatetimestamp
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Createuser
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Updateuser
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertyChartFieldIndex.Descriminator
        ''' on entity PropertyChart.
        ''' </summary>
        Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The property name copies the enum member spelling exactly. Renaming the member
                ' breaks this line. Renaming the property breaks callers that use
                ' PropertyChartFields.Descriminator.
                Return CType(EntityFieldFactory.Create(PropertyChartFieldIndex.Descriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class


End Namespace
