' Defines the ways an estimate's cost can be scaled, turns each of them into its display text, and
' reloads an area with both of its estimate collections.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class EstimateBuilder

#Region " Get Action Type "

    ''' <summary>
    ''' The seven primary members take the default values 0 through 6 in declaration order. Each
    ''' later member is an alias set to one of them; for example, Window and PerWindow both equal
    ''' MultiplyByWindows, which is 1.
    ''' </summary>
    Public Enum EstimateActionType
        LumpSum
        MultiplyByWindows
        MultiplyBySquareFeet
        MultpleByBathrooms
        MultiplyByGarageDoors
        MultiplyByInteriorDoors
        MultiplyDaysOnMarket
        ' The names the lists and the estimate rules use for the same actions.
        Item = LumpSum : Standard = LumpSum
        Window = MultiplyByWindows : PerWindow = MultiplyByWindows
        Square = MultiplyBySquareFeet : PerSquareFeet = MultiplyBySquareFeet
        Bathrooms = MultpleByBathrooms : PerBath = MultpleByBathrooms
        Garage = MultiplyByGarageDoors : PerGarageDoor = MultiplyByGarageDoors
        Door = MultiplyByInteriorDoors
        Day = MultiplyDaysOnMarket : PerDayonMarket = MultiplyDaysOnMarket
    End Enum

    ''' <summary>
    ''' Aliases share their primary member's value, so they map to the same text; for example,
    ''' PerSquareFeet returns "Multiply By Square Feet". A value outside 0 to 6, such as the integer
    ''' 7 cast to the enum, falls to Case Else and returns an empty string.
    ''' </summary>
    Public Shared Function GetEstimateActionTypeValue(ByVal value As EstimateActionType) As String

        Select Case value
            Case EstimateActionType.LumpSum
                Return "Lump Sum"
            Case EstimateActionType.MultiplyByGarageDoors
                Return "Multiply By Garage Door Quantity"
            Case EstimateActionType.MultiplyBySquareFeet
                Return "Multiply By Square Feet"
            Case EstimateActionType.MultiplyByWindows
                Return "Multiply By Window Quantity"
            Case EstimateActionType.MultpleByBathrooms
                Return "Multiply By Bathroom Quantity"
            Case EstimateActionType.MultiplyDaysOnMarket
                Return "Multiply By Days On Market"
            Case EstimateActionType.MultiplyByInteriorDoors
                Return "Multiply By Door Quantity"
            Case Else
                Return ""
        End Select

    End Function

#End Region

#Region " Get Estimates "

    ''' <summary>
    ''' Unlike AreaBuilder.GetArea, this does not clear the estimate collections before fetching;
    ''' errors are shown and swallowed.
    ''' </summary>
    Public Shared Sub GetAreaEstimates(ByVal Area As AreaEntity)

        Try
            Dim Prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.AreaEntity)
            Prefetch.Add(AreaEntity.PrefetchPathAreacostestimate_)
            Prefetch.Add(AreaEntity.PrefetchPathArearepairestimate_)

            Database.GetEntity(Area, Prefetch)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Estimate Load Error")
        End Try

    End Sub

#End Region

End Class
End Namespace
