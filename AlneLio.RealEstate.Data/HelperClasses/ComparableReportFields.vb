' Exposes each column of the comparable report entity as a shared EntityField2 property for
' LLBLGen adapter queries. Every getter converts one ComparableReportFieldIndex member into a
' field through EntityFieldFactory.Create and casts the result. No state is held between reads.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

    ''' <summary>Field Creation Class for entity ComparableReportEntity</summary>
    Public Class ComparableReportFields
        ''' <summary>Creates a new ComparableReportFields class</summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets the Reportid field</summary>
        Public Shared ReadOnly Property Reportid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Create runs on every read. A query that uses Reportid in both its filter and its
                ' sort clause therefore receives two separate results from the factory.
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Reportid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Name field</summary>
        Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Name), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Description field</summary>
        Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Description), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Reporttype field</summary>
        Public Shared ReadOnly Property Reporttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The enum member ComparableReportFieldIndex.Reporttype alone picks the column. A
                ' typo in the property name would change only the name callers see, not the field.
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Reporttype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createtimestamp field</summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updatetimestamp field</summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createuser field</summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The CType cast throws InvalidCastException if the factory output is not an
                ' EntityField2. It passes Nothing through unchanged.
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updateuser field</summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Descriminator field</summary>
        Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The property name keeps the spelling of
                ' ComparableReportFieldIndex.Descriminator, and the two must stay in step.
                Return CType(EntityFieldFactory.Create(ComparableReportFieldIndex.Descriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class
End Namespace
