' Lists material entities using the uiListBase behavior, and opens each selected one in a
' frmMaterial form hosted inside a frmContainer.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiMateriaList
    Inherits uiListBase
    Const LayoutName As String = "MaterialListLayout"


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Entities = New EntityCollection(Of MaterialEntity)()


    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim Detail As New frmMaterial(value)
        Dim formContainer As New frmContainer(Detail)
        ' The detail form's save, delete and new buttons call back into this list's AddEntity,
        ' RemoveEntity and NewEntity. Its close button closes the hosting container.
        Detail.SaveClick = AddressOf Me.AddEntity
        Detail.DeleteClick = AddressOf Me.RemoveEntity
        Detail.NewClick = AddressOf Me.NewEntity
        Detail.CloseClick = AddressOf formContainer.CloseForm

        formContainer.Text = "Building Material"
        formContainer.Show()
        Detail.Show()

    End Sub

    Public Event MaterialAdd_Click(ByVal item As MaterialEntity)
    Public Event MaterialRemove_Click(ByVal item As MaterialEntity)

    Public Overrides Sub Search()

    End Sub


    ''' <summary>
    ''' Save and restore use the same fixed layout name, so a restore returns the last saved layout.
    ''' </summary>
    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub
    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub
End Class
