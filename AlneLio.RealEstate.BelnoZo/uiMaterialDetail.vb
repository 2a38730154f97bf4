Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' Detail panel of a building material: its fields and the pictures of it. Every property
''' reads and writes its editor directly.
''' </summary>
Public Class uiMaterialDetail

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "MaterialDetailLayout"

#Region "Public Properties"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property MaterialName() As String
        Get
            Return txtMaterialName.Text
        End Get
        Set(ByVal value As String)
            txtMaterialName.Text = value
        End Set
    End Property

    Public Property UPC() As String
        Get
            Return txtUPC.Text
        End Get
        Set(ByVal value As String)
            txtUPC.Text = value
        End Set
    End Property

    Public Property ModelNumber() As String
        Get
            Return txtModelNumber.Text
        End Get
        Set(ByVal value As String)
            txtModelNumber.Text = value
        End Set
    End Property

    Public Property CostPerUnit() As Decimal
        Get
            Return txtCostPerUnit.Value
        End Get
        Set(ByVal value As Decimal)
            txtCostPerUnit.Value = value
        End Set
    End Property

    ''' <summary>
    ''' A pick-list button, so this goes through SelectedText rather than Text.
    ''' </summary>
    Public Property Category() As String
        Get
            Return UiMaterialCategoryTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiMaterialCategoryTextButton1.SelectedText = value
        End Set
    End Property

    Public Property Specification() As String
        Get
            Return txtSpecification.Text
        End Get
        Set(ByVal value As String)
            txtSpecification.Text = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return txtDescription.Text
        End Get
        Set(ByVal value As String)
            txtDescription.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Hands the collection straight to and from UiMaterialPicture1, which shows the first picture.
    ''' </summary>
    Public Property Pictures() As EntityCollection(Of MaterialpictureEntity)
        Get
            Return UiMaterialPicture1.Pictures
        End Get
        Set(ByVal value As EntityCollection(Of MaterialpictureEntity))
            UiMaterialPicture1.Pictures = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' The picture commands of the host form; a new picture joins Pictures, the material's
    ''' Materialpicture collection.
    ''' </summary>
    Public Sub NewPicture()
        UiMaterialPicture1.LoadImage()
    End Sub

    Public Sub DeletePicture()
        UiMaterialPicture1.DeleteImage()
    End Sub

    Public Sub NextPicture()
        UiMaterialPicture1.NextPict()
    End Sub

    Public Sub PreviousPicture()
        UiMaterialPicture1.PrevPict()
    End Sub

    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' SaveLayout and RestoreLayout both key on LayoutName.
    ''' </summary>
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub
#End Region

End Class
