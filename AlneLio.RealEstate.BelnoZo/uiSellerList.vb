' Lists seller entities and lets the user open, search and import them. ShowDetail builds a detail
' form through SellerFactory inside a container and routes its save, delete and new buttons back
' to this list's AddEntity, RemoveEntity and NewEntity. Search replaces Entities with a collection
' filtered by the dialog's choices. Importing picks an import builder by module and adds each
' seller it returns.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiSellerList
    Inherits uiListBase
    Private Const LayoutName As String = "SellerListLayout"


    ''' <summary>
    ''' The value is cast to SellerEntity, so passing any other entity type throws an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)


        Dim sellerdetail As SellerEntity = CType(value, SellerEntity)
        Dim sellerdetailform As frmDetail = CType(SellerFactory.GetDetailForm(sellerdetail), frmDetail)
        Dim sellerdetailcontainer As New frmContainer(sellerdetailform)


        'Set the events for the form

        sellerdetailform.SaveClick = AddressOf Me.AddEntity
        sellerdetailform.DeleteClick = AddressOf Me.RemoveEntity
        sellerdetailform.NewClick = AddressOf Me.NewEntity
        sellerdetailform.CloseClick = AddressOf sellerdetailcontainer.CloseForm

        ' A seller with an empty name, such as a new one, gets the caption "Seller" instead of a
        ' blank title.
        If sellerdetail.Name = "" Then
            sellerdetailcontainer.Text = "Seller"
        Else
            sellerdetailcontainer.Text = sellerdetail.Name
        End If

        sellerdetailcontainer.Show()
        sellerdetailform.Show()


    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgSellerSearch()
        ' Cancelling keeps the current list. Results are always limited to the seller-lead module.
        If dlg.ShowDialog = DialogResult.OK Then
            Entities = SellerBuilder.FilterCollection(dlg.UiLeadTypeTextButton1.SelectedText, dlg.UiSellerStatusTextButton1.SelectedText, dlg.City, dlg.State, SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.SellerLead))
        End If
        ' The dialog is disposed whether the user confirmed or cancelled.
        dlg.Dispose()
        dlg = Nothing
    End Sub
    Private Sub ImportSellers(ByVal value As SellerModuleTypes.SellerModules)

        Dim im As PropertyLeadImportBuilder

        ' Only Foreclosure uses the foreclosure importer; anything else imports as property
        ' leads.
        Select Case value
            Case SellerModuleTypes.SellerModules.Foreclosure
                im = New ForeclosureLeadImportBuilder
            Case SellerModuleTypes.SellerModules.SellerLead
                im = New PropertyLeadImportBuilder
            Case Else
                im = New PropertyLeadImportBuilder
        End Select

        ' Importing runs before ImportedSellers is read.
        im.Importing()
 
        If Not im Is Nothing Then
            ' Each imported seller goes through AddEntity, the same handler that the detail form's
            ' save button uses.
            For Each Seller As SellerEntity In im.ImportedSellers
                AddEntity(Seller)
            Next

        End If
        im = Nothing

    End Sub

    Public Overloads Sub Importing(ByVal value As SellerModuleTypes.SellerModules)
        ImportSellers(value)

    End Sub
    ''' <summary>
    ''' With no module given, the seller-lead module is used, so the property-lead importer runs.
    ''' </summary>
    Public Overrides Sub Importing()

        ImportSellers(SellerModuleTypes.SellerModules.SellerLead)

    End Sub


    ''' <summary>
    ''' Passes the fixed LayoutName to the base overload.
    ''' </summary>
    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub
    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub
End Class
