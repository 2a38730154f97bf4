' Lists property leads: Search fills the inherited Entities collection from dialog criteria,
' ShowDetail opens an edit form whose new, save and delete buttons call this list's handlers, and
' the layout methods store the grid arrangement under one fixed name.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.Builder.PropertyModuleTypes
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Public Class uiDoorknockerPropertyList

#Region " Custom Functions and Methods"
    ''' <summary>
    ''' Shared key, so SaveLayout and RestoreLayout read and write the same stored layout.
    ''' </summary>
    Private Const LayoutName As String = "DoorknockerPropertyListLayout"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Search "

    Public Overrides Sub Search()
        'Execute Search
        Dim dlg As New dlgPropertyLeadSearch
        ' Cancelling leaves Entities unchanged; the dialog is disposed on either outcome.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            Entities = PropertyLeadBuilder.FilterCollection(dlg.City, dlg.County, dlg.Zip, dlg.Area, dlg.PropertyType, dlg.Status, Convert.ToInt32(dlg.Beds), Convert.ToInt32((dlg.Baths)), dlg.FromSquareFeet, dlg.ToSquareFeet, dlg.ToFMV, dlg.FromFMV, GetModuleName(PropertyModuleTypes.Modules.PropertyLead))
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub
#End Region

#Region " ShowDetail "
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        ' DirectCast passes Nothing through, so the check below handles an empty selection; any
        ' other entity type throws here.
        Dim entity As PropertyleadEntity = DirectCast(value, PropertyleadEntity)
        If entity Is Nothing Then Exit Sub

        Dim form As New frmPropertyLead(entity)
        ' The form's new, save and delete actions run this list's handlers.
        form.NewClick = AddressOf NewEntity
        form.SaveClick = AddressOf AddEntity
        form.DeleteClick = AddressOf RemoveEntity

        ' An empty address falls back to the title "Property".
        If entity.Address = "" Then
            form.Text = "Property"
        Else
            form.Text = entity.Address
        End If
        ShowDetailForm(form)
        form.Show()

    End Sub
#End Region

#Region " Get Layout and Save Layout Interface "


    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)

    End Sub
    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub
#End Region



#End Region


End Class
