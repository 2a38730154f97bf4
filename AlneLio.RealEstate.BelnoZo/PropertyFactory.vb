Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

''' <summary>
''' Counterpart of SellerFactory for property leads: the form type depends only on the lead's Module
''' string, and the lead itself is passed to the chosen form's constructor.
''' </summary>
Public Class PropertyFactory

    ''' <summary>
    ''' Case expressions are evaluated top to bottom and the first equal one wins, so if two modules
    ''' ever returned the same name only the earlier branch would be reachable.
    ''' </summary>
    Public Overloads Shared Function GetDetailForm(ByVal item As PropertyleadEntity) As Form

        ' Leads are routed by their Module string, compared with the names PropertyModuleTypes
        ' gives for each module.
        Select Case item.Module
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.ForeclosureProperty)
                ' Each branch declares its own propertyForm; a Dim inside a Case block is scoped
                ' to that block, so the repeated name does not clash.
                Dim propertyForm As New frmForeclosureProperty(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.MlsProperty)
                Dim propertyForm As New frmMLSProperty(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.OwnerFinanceProperty)
                Dim propertyForm As New frmOwnerFinanceProperty(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLeadProperty)
                Dim propertyForm As New frmPropertyLead(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.RehabProperty)
                Dim propertyForm As New frmRehabProperty(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.WholesaleProperty)
                Dim propertyForm As New frmWholesaleProperty(item)
                Return propertyForm
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.WorkEquityProperty)
                Dim propertyForm As New frmWorkEquityProperty(item)
                Return propertyForm
            ' A module added to PropertyModuleTypes needs a matching Case here to get its own
            ' form.
            Case PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.RetailInventory)
                Dim propertyForm As New frmRetailProperty(item)
                Return propertyForm
            ' An unlisted module opens the same form as PropertyLeadProperty, so every lead gets a
            ' form and this never returns Nothing.
            Case Else
                Dim propertyForm As New frmPropertyLead(item)
                Return propertyForm
        End Select
    End Function


End Class
