' Lists letter template entities by handing frmList a template list control and a typed entity
' collection.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmLetterTemplateList
    Inherits AlneLio.RealEstate.BelnoZo.frmList
    Public Sub New()
        ' MyBase.New has to be the first statement, so the base receives these objects before
        ' InitializeComponent runs.
        MyBase.New(New uiTemplateList(), New EntityCollection(Of LettertemplateEntity))
        InitializeComponent()
        Me.GridLayoutName = "LetterTemplateList"
    End Sub
End Class
