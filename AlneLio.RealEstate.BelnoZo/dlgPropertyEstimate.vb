Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Edits one repair or cost estimate of a property. A property estimate has the same fields as an
''' area estimate, so the area estimate dialog is reused under its own caption.
''' </summary>
Public Class dlgPropertyEstimate
    Inherits dlgAreaEstimate

    Public Sub New(ByVal item As EstimateEntity)
        MyBase.New(item)
        Me.Name = "dlgPropertyEstimate"
        Me.Text = "Property Estimate"
    End Sub

End Class
