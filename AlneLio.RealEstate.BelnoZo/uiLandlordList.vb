' Lists landlord buyers: opens a buyer in a detail form hosted by a container window, replaces the
' list with search results, and adds imported buyers.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.DatasetClasses
Imports AlneLio.Company.Data.EntityClasses

Public Class uiLandlordList

  Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Dim le As BuyerEntity = value

    If le.IsNew Then
      ' New entities get the landlord discriminator so they are stored as landlord buyers.
      le.Discriminator = BuyerBuilder.BuyerTypes.Landlord
    End If

    Dim dtl As New frmLandlord(le)
    Dim container As New BelnoZo.frmContainer(dtl)
    ' Save, delete and new on the detail form call back into this list; close only closes the
    ' container.
    dtl.SaveClick = AddressOf AddEntity
    dtl.DeleteClick = AddressOf RemoveEntity
    dtl.NewClick = AddressOf NewEntity
    dtl.CloseClick = AddressOf container.CloseForm
    ' An unnamed buyer gets a generic caption.
    If le.Name = "" Then
      container.Text = "Landlord Buyer"
    Else
      container.Text = le.Name
    End If

    ShowDetailForm(dtl)

    container.Show()
    dtl.Show()

  End Sub

#Region "Searching"
  Public Overrides Sub Search()
    Dim dlg As New dlgLandlordBuyerSearch
    If dlg.ShowDialog = DialogResult.OK Then
      ' The list is replaced only when the dialog returns OK.
      Me.Entities = LandlordBuilder.FilterLandlordCollection(dlg.Cashflow, dlg.MonthlyIncome, dlg.MonthlyPayment, dlg.SalesPrice, dlg.DownPayment, dlg.FundingType, dlg.FICO)
    End If
    dlg.Dispose()
    dlg = Nothing
  End Sub
#End Region

#Region "Importing"
  Public Overrides Sub Importing()
    Dim dlg As New LandlordBuyerImportBuilder
    dlg.Importing()
    If dlg.ImportedEntities.Count > 0 Then
      Dim b As BuyerEntity
      For Each b In dlg.ImportedEntities
        ' Each imported buyer takes the same AddEntity path as a save from the detail form.
        Me.AddEntity(b)
      Next
      b = Nothing
    End If
    dlg = Nothing
  End Sub
#End Region

End Class
