''' <summary>
''' Maps a chart entity's concrete type to new related objects: a blank entity of the same chart
''' kind, or an empty collection for the entity kind that chart kind works over. Both methods test
''' the same five chart types in the same order, so a new chart kind needs a case in each.
''' </summary>
Public Class ChartFactory
    Public Shared Function GetNewChart(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
        ' Select Case True runs the first Case whose TypeOf test holds; an argument of none of
        ' these types, including Nothing, falls out of the Select and the function returns
        ' Nothing.
        Select Case True
            Case TypeOf item Is Data.EntityClasses.SellerChartEntity
                Return New Data.EntityClasses.SellerChartEntity
            Case TypeOf item Is Data.EntityClasses.PropertyChartEntity
                Return New Data.EntityClasses.PropertyChartEntity
            Case TypeOf item Is Data.EntityClasses.BuyerChartEntity
                Return New Data.EntityClasses.BuyerChartEntity
            Case TypeOf item Is Data.EntityClasses.LenderChartEntity
                Return New Data.EntityClasses.LenderChartEntity
            Case TypeOf item Is Data.EntityClasses.ComparableChartEntity
                Return New Data.EntityClasses.ComparableChartEntity
        End Select
    End Function
    Public Shared Function GetChartCollection(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Select Case True
            Case TypeOf item Is Data.EntityClasses.SellerChartEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.SellerEntity)
            Case TypeOf item Is Data.EntityClasses.PropertyChartEntity
                ' Property charts use an untyped collection, and the factory set next makes it
                ' build Propertylead entities, so a PropertyChartEntity yields an empty collection
                ' that fills with Propertylead entities rather than PropertyChartEntity ones.
                Dim coll As New Data.HelperClasses.EntityCollection
                coll.EntityFactoryToUse = New Data.FactoryClasses.PropertyleadEntityFactory
                Return coll
            Case TypeOf item Is Data.EntityClasses.BuyerChartEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)
            Case TypeOf item Is Data.EntityClasses.LenderChartEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.LenderEntity)
            Case TypeOf item Is Data.EntityClasses.ComparableChartEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ComparablepropertyEntity)
        End Select
    End Function
End Class
