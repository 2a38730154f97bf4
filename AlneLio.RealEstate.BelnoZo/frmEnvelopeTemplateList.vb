' Lists envelope entities through the shared frmList base, which this form sets up entirely in its
' constructor.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmEnvelopeTemplateList
    Inherits AlneLio.RealEstate.BelnoZo.frmList
    Public Sub New()

        MyBase.New(New uiTemplateList(), New EntityCollection(Of EnvelopeEntity))
        InitializeComponent()
        ' Layout name that sets this grid apart from the other template list forms.
        Me.GridLayoutName = "EnvelopeTemplateList"

    End Sub
End Class
