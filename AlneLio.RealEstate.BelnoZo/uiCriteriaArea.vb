''' <summary>
''' Areas of a buyer's criteria; it lists, adds and removes areas as a contact's location list
''' does, and frmBuyerCriteria links them to the criteria.
''' </summary>
Public Class uiCriteriaArea
    Inherits uiContactLocation

End Class
