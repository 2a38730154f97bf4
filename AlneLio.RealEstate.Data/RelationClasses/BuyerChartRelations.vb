Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace RelationClasses

    ''' <summary>
    ''' Implements the relations factory for the entity: BuyerChart. </summary>
    Public Class BuyerChartRelations
        Inherits ChartRelations
        Public Sub New()

        End Sub

        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' Adds nothing to the chart relation list, so every relation comes from
            ' ChartRelations.
            Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns the relation object related to the entity type passed in, which is a subtype of this entity type.</summary>
        Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            Return Nothing
        End Function

        ''' <summary>Returns the relation object which connects this entity type with its supertype.</summary>
        Public Overrides Function GetSuperTypeRelation() As IEntityRelation
            ' Returns Nothing, so no supertype join is produced from this class. Callers must
            ' handle Nothing.
            Return Nothing
        End Function

#End Region

    End Class

End Namespace
