' Lists property lead entities and opens each chosen one in a detail form hosted by a container
' window, routing the form's new, save, delete and close buttons back to this list and to the
' container. The grid layout is saved and restored under one fixed name.
Imports DevExpress.Utils
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.TigerCommon

Public Class uiPropertyList


    ''' <summary>
    ''' SaveLayout and RestoreLayout both use this key, so they write and read the same stored
    ''' layout.
    ''' </summary>
    Const LayoutName As String = "PropertyListLayout"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim detail As frmDetail = DirectCast(PropertyFactory.GetDetailForm(CType(value, PropertyleadEntity)), frmDetail)

        ' When the factory gives no form for this entity, nothing is shown and no container is
        ' built.
        If detail Is Nothing Then Exit Sub

        Dim container As New frmContainer(detail)
        ' The detail's new, save and delete buttons run this list's own entity methods. Close
        ' shuts the container rather than the list.
        detail.NewClick = AddressOf Me.NewEntity
        detail.SaveClick = AddressOf Me.AddEntity
        detail.DeleteClick = AddressOf Me.RemoveEntity
        detail.CloseClick = AddressOf container.CloseForm

        container.Text = "Property"

        ShowDetailForm(detail)

        detail.Show()
        container.Show()

    End Sub

    Public Sub SaveLayout()
        MyBase.SaveLayout(uiPropertyList.LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(uiPropertyList.LayoutName)
    End Sub
End Class
