' Reads the selection rows for one picker list. Each enum value maps to a category text, and rows
' are fetched whose Selectioncategory equals that text. For example, ListType.Chart resolves to
' "Chart Type", and only rows with that category come back.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class SelectionTypeBuilder

    ''' <summary>
    ''' The alias members share the numbers of their targets. So Cities is City, and every Select
    ''' Case branch that matches a target also matches its alias.
    ''' </summary>
    Public Enum ListType
        City
        LeadType
        PropertyStatus
        SellerStatus
        PropertyType
        PropertyStyle
        Profession
        TemplateType
        ContractorType
        MaterialCategory
        ScriptCategory
        EstimateType
        ChartType
        ReportType
        ' Other names the pickers use for the same lists.
        Cities = City : TaskProfession = Profession : Template = TemplateType : Chart = ChartType
    End Enum

    ''' <summary>
    ''' Each of the fourteen distinct members has its own case, so Case Else is reached only by a
    ''' number cast into ListType outside that set.
    ''' </summary>
    Public Shared Function GetListTypeValue(ByVal value As ListType) As String
        Select Case value
            Case ListType.City
                Return "City"
            Case ListType.PropertyType
                Return "Property Type"
            Case ListType.PropertyStyle
                Return "Property Style"
            Case ListType.PropertyStatus
                Return "Property Status"
            Case ListType.SellerStatus
                Return "Seller Status"
            Case ListType.LeadType
                Return "Lead Type"
            Case ListType.Profession
                Return "Profession"
            Case ListType.TemplateType
                Return "Template Type"
            Case ListType.MaterialCategory
                Return "Material Category"
            Case ListType.ScriptCategory
                Return "Script Category"
            Case ListType.EstimateType
                Return "Estimate Type"
            Case ListType.ChartType
                Return "Chart Type"
            Case ListType.ReportType
                Return "Report Type"
            Case ListType.ContractorType
                Return "Contractor Type"
            ' Any value without a case maps to "", which
            ' GetSelectionType treats as unknown.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty collection, when the value has no category text. Callers must
    ''' handle both results.
    ''' </summary>
    Public Shared Function GetSelectionType(ByVal value As ListType) As EntityCollection(Of SelectiontypeEntity)
        Dim listtypevalue As String = GetListTypeValue(value)

        If listtypevalue <> "" Then
            Dim filter As PredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(SelectiontypeFields.Selectioncategory, Nothing, comparisonOperator:=ComparisonOperator.Equal, value:=GetListTypeValue(value)))

            Dim listtype As EntityCollection(Of SelectiontypeEntity) = New EntityCollection(Of SelectiontypeEntity)()
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
            Database.GetCollection(listtype, bucket, Nothing)
            Return listtype
        End If
        Return Nothing
    End Function

End Class
End Namespace
