' Lists property lead entities on top of uiListBase and adds searching, detail display, importing
' and layout persistence. Search gathers criteria from a dialog and, only on OK, replaces Entities
' with a filtered collection. ShowDetail gets a detail form from PropertyFactory, wires its
' buttons back to this list's handlers, and shows it inside a container form. Importing picks an
' import builder by module and passes each imported entity through AddEntity. SaveLayout and
' RestoreLayout share one fixed layout key.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Service
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiPropertyLeadList
    Inherits uiListBase

#Region " Overrided Method "

    Public Overrides Sub Search()
        Dim dialog As New dlgPropertyLeadSearch
        Dim results As DialogResult = dialog.ShowDialog()

        If results = DialogResult.OK Then

            ' Beds and Baths are converted to integers, and the filter is limited to the property
            ' lead module's name.
            Entities = PropertyLeadBuilder.FilterCollection(dialog.City, dialog.County, dialog.Zip, dialog.Area, dialog.PropertyType, dialog.Status, Convert.ToInt32(dialog.Beds), Convert.ToInt32(dialog.Baths), dialog.FromSquareFeet, dialog.ToSquareFeet, dialog.ToFMV, dialog.FromFMV, PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead))

        End If
        ' Runs whether the dialog was accepted or cancelled, so the dialog is released either way.
        dialog.Dispose()
        dialog = Nothing
    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim entity As PropertyleadEntity = value

        ' A null value passes the conversion above and is stopped here before any form is built.
        If entity Is Nothing Then Return

        Dim detailForm As frmDetail = PropertyFactory.GetDetailForm(entity)
        Dim containerForm As New frmContainer(detailForm)

        ' The detail form's New, Save and Delete act on this list, and Close shuts only the
        ' hosting container.
        detailForm.NewClick = AddressOf NewEntity
        detailForm.SaveClick = AddressOf AddEntity
        detailForm.DeleteClick = AddressOf RemoveEntity
        detailForm.CloseClick = AddressOf containerForm.CloseForm

        ' In Visual Basic, Nothing equals "", so a missing address also gets the generic title.
        If (entity.Address = "") Then
            containerForm.Text = "Property"
        Else
            containerForm.Text = entity.Address
        End If

        ShowDetailForm(detailForm)

        detailForm.Show()
        containerForm.Show()

    End Sub

    Private Sub ImportProperties(ByVal value As PropertyModuleTypes.Modules)
        Dim factory As ImportBuilder

        ' Every branch, including Case Else, assigns a builder, so the Nothing check below always
        ' passes.
        Select Case value
            Case PropertyModuleTypes.Modules.Foreclosure
                factory = New ForeclosureLeadImportBuilder
            Case PropertyModuleTypes.Modules.MLS
                factory = New MLSPropertyImportBuilder
            Case PropertyModuleTypes.Modules.OwnerFinance
                factory = New OwnerFinanceInventoryImportBuilder
            Case PropertyModuleTypes.Modules.PropertyLead
                factory = New PropertyLeadImportBuilder
            Case PropertyModuleTypes.Modules.Rehab
                factory = New RehabPropertyImportBuilder
            Case PropertyModuleTypes.Modules.RetailInventory
                factory = New RetailInventoryImportBuilder
            Case PropertyModuleTypes.Modules.Wholesale
                factory = New WholesaleInventoryImportBuilder
            Case PropertyModuleTypes.Modules.WorkEquity
                factory = New WorkEquityInventoryImportBuilder
            Case Else
                factory = New PropertyLeadImportBuilder
        End Select

        If Not factory Is Nothing Then
            factory.Importing()

            Dim entity As PropertyleadEntity

            ' AddEntity is the same handler the detail form's Save calls.
            For Each entity In factory.ImportedEntities
                AddEntity(entity)
            Next
        End If
        factory = Nothing


    End Sub

    Public Overrides Sub Importing()
        ' With no module given, the property lead importer is used.
        ImportProperties(PropertyModuleTypes.Modules.PropertyLead)
    End Sub

    Public Overloads Sub Importing(ByVal value As PropertyModuleTypes.Modules)
        ImportProperties(value)
    End Sub

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared by SaveLayout and RestoreLayout, so a restore reads the layout that was saved.
    ''' </summary>
    Private Const LayoutName As String = "PropertyLeadListLayout"

    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

End Class
