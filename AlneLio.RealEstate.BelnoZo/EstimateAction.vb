Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
''' <summary>
''' Functions and rules for estimation actions
''' </summary>
Public Class EstimateAction
    ''' <summary>
    ''' Adds estimate action types to control (normally a combobox)
    ''' </summary>
    Public Shared Sub AddActionTypes(ByVal uControl As DevExpress.XtraEditors.ComboBoxEdit)
        ' Adds seven entries in this order: Item, Day, Garage, Square, Window, Bathrooms, Door.
        ' Each entry's text comes from GetEstimateActionTypeValue, the same lookup that
        ' CalculateEstimateAction matches against. The text a user picks can therefore be passed
        ' straight back as the Action argument.
        With uControl
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Item)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Day)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Garage)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Square)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Window)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Bathrooms)))
            .Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Door)))
        End With
    End Sub

    ''' <summary>
    ''' Adds estimate action types to control (normally a combobox)
    ''' </summary>
    Public Shared Sub AddActionTypes(ByVal uControl As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        ' This overload adds the same seven strings as plain items rather than ComboBoxItem
        ' objects. Day comes sixth here instead of second, so grid editors built with this
        ' overload list the types in a different order from the standalone combobox.
        With uControl
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Item))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Garage))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Square))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Window))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Bathrooms))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Day))
            .Items.Add(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Door))
        End With
    End Sub

    ''' <summary>
    ''' Returns the solution price based on the rule, PropertyLead and EstimateActionType
    ''' </summary>
    ''' <param name="propertylead">PropertyLead</param>
    ''' <param name="Action">EstimateActionType</param>
    ''' <returns>Solution price based on rule</returns>
    Public Shared Function CalculateEstimateAction(ByVal propertylead As PropertyleadEntity, _
                                                   ByVal Action As String, ByVal amount As Decimal)
        ' Action is matched as text against the strings from GetEstimateActionTypeValue, so it
        ' must be exactly what a combobox filled by AddActionTypes shows. Item returns amount
        ' unchanged. Every other type here multiplies amount by a count on the property lead; for
        ' example, Window with Windowqty 8 and amount 25 gives 200. The function declares no
        ' return type, so callers receive the product as Object.
        Select Case Action
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Item) 'Item
                Return amount
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Garage) 'Garage
                Return propertylead.Garagedoorqty * amount
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Door) 'Door
                Return propertylead.Doorqty * amount
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Square) 'Square
                Return propertylead.Squarefeet * amount
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Window) 'Window
                Return propertylead.Windowqty * amount
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Bathrooms) 'Baths
                Return propertylead.Baths * amount
        End Select
        ' Any text not matched above ends here with 0, and that includes Day, which only the
        ' AreaEntity overload prices. A rule attached to the wrong overload therefore adds nothing
        ' to the estimate instead of raising an error.
        Return 0
    End Function

    ''' <summary>
    ''' Returns the solution price based on the rule, Area and EstimateActionType
    ''' </summary>
    ''' <param name="area">Area</param>
    ''' <param name="Action">EstimateActionType</param>
    ''' <returns>Solution price based on rule</returns>
    Public Shared Function CalculateEstimateAction(ByVal area As AreaEntity, _
                                                   ByVal Action As String, ByVal amount As Decimal)
        ' This overload recognizes only Day. It prices by the area's Daysonmarket times amount;
        ' for example, 45 days at an amount of 10 gives 450. As above, the result is returned as
        ' Object.
        Select Case Action
            Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Day) 'Day
                Return area.Daysonmarket * amount
        End Select
        ' Every other action type, such as Window or Item, returns 0 here because those types
        ' depend on property lead data, not area data.
        Return 0
    End Function
End Class
