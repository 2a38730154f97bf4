' Shows a searchable list of property leads and opens their detail forms. Search gathers criteria
' from a dialog, turns each checked module box into its module name, and replaces Entities with
' the filtered collection. ShowDetail wraps the chosen lead's detail form in a container and wires
' the form's buttons back to this list's add, save and delete handlers. The parameterless layout
' methods save and restore the grid layout under one fixed name.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiPropertySearchList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The dialog supplies all criteria; the list changes only when the dialog returns OK.
    ''' </summary>
    Public Overrides Sub Search()
        Dim dlg As New dlgPropertySearch

        If dlg.ShowDialog() = DialogResult.OK = True Then
            Dim strProperty As String
            Dim strForclose As String
            Dim strMLS As String
            Dim strRehab As String
            Dim strOwnerFinance As String
            Dim strWorkEquity As String
            Dim strWholeSale As String
            Dim strRetail As String

            ' Each module starts as an empty string, so an unchecked box passes "" to
            ' FilterCollection rather than a module name or Nothing.
            strProperty = ""
            strForclose = ""
            strMLS = ""
            strRehab = ""
            strOwnerFinance = ""
            strWorkEquity = ""
            strWholeSale = ""
            strRetail = ""

            If dlg.PropertyLeadCheck = True Then
                strProperty = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.Property)
            End If
            If dlg.ForeclosureCheck = True Then
                strForclose = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.ForeClosure)
            End If

            If dlg.MLSChecked = True Then
                strMLS = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.MLS)
            End If
            If dlg.RehabChecked = True Then
                strRehab = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.Rehab)
            End If
            If dlg.OwnerFinanceChecked = True Then
                strOwnerFinance = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.OwnerFinance)
            End If
            If dlg.WorkEquityChecked = True Then
                strWorkEquity = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.WorkEquity)
            End If
            If dlg.RetailChecked = True Then
                strRetail = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.Retail)
            End If
            If dlg.WholesaleChecked = True Then
                strWholeSale = Data.Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.Wholesale)
            End If
            ' The result replaces Entities outright instead of adding to it.
            Me.Entities = Data.Builder.PropertyLeadBuilder.FilterCollection(dlg.City, dlg.County, dlg.Zip, dlg.Area, dlg.PropertyType, dlg.Status, Convert.ToInt32(dlg.Beds), Convert.ToInt32(dlg.Baths), dlg.FromSquareFeet, dlg.ToSquareFeet, dlg.ToFMV, dlg.FromFMV, strProperty, strForclose, strMLS, strRehab, strOwnerFinance, strWorkEquity, strRetail, strWholeSale)
        End If
        ' Disposal runs whether or not the dialog was accepted.
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim frmC As frmContainer
        Dim frm As frmDetail
        Dim entity As PropertyleadEntity

        entity = value

        ' A Nothing value exits before any form or container is built.
        If entity Is Nothing Then Exit Sub

        frm = PropertyFactory.GetDetailForm(entity)
        frmC = New frmContainer(frm)

        ' Routing the form's buttons to this list's NewEntity, AddEntity and RemoveEntity keeps
        ' the list in step with edits made in the detail form.
        frm.NewClick = AddressOf NewEntity
        frm.SaveClick = AddressOf AddEntity
        frm.DeleteClick = AddressOf RemoveEntity
        ' Close shuts the container that hosts the form.
        frm.CloseClick = AddressOf frmC.CloseForm

        ' An empty address falls back to the caption "Property", so the window title is never
        ' blank.
        If entity.Address = "" Then
            frmC.Text = "Property"
        Else
            frmC.Text = entity.Address
        End If

        ShowDetailForm(frm)

        frm.Show()
        frmC.Show()

    End Sub
    ''' <summary>
    ''' One fixed key makes SaveLayout and RestoreLayout read and write the same stored layout.
    ''' </summary>
    Private Const LayoutName As String = "PropertySearchListLayout"

    Public Overloads Sub SaveLayout()
        Me.SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        Me.RestoreLayout(LayoutName)
    End Sub

End Class
