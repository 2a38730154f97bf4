' Imports property rows from a delimited file through a wizard and tags each imported row with one
' module name fixed when the builder is created. The constructor records that module name and
' registers a single column-mapping grid under the page key "Property". TabPageText hands the
' current file and delimiter to the import helper when that key's page is shown. Importing stamps
' and saves the collected entities only when the wizard closes with OK. The four subclasses differ
' only in the module value they pass to the base constructor.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses

Class InventoryImportBuilder
    Inherits ImportBuilder

    Private ModuleName As String

#Region "Imports"
    Private Prop As New PropertyLeadImport

    Public Sub New(ByVal value As Builder.PropertyModuleTypes.Modules)
        ' The enum value is turned into its module name once here, so every row imported by this
        ' builder gets the same string.
        ModuleName = Builder.PropertyModuleTypes.GetModuleName(value)
        Setup()
    End Sub

    Public Sub New(ByVal ModuleName As String)
        Me.ModuleName = ModuleName
        Setup()
    End Sub

    Private Sub Setup()
        AddPanelGrid(Prop.Grid, PropertyGrid)
    End Sub

    Public Overrides Function Importing() As Boolean
        ' Selecting the first tab page before showing makes a reused wizard start from the
        ' beginning again.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Me.Wizard.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim P As PropertyleadEntity
                For Each P In Prop.EntityCollection
                    P.Module = Me.ModuleName
                    P.Updatetimestamp = Date.Now
                    P.Createtimestamp = Date.Now
                    ' Imported rows are new, so the current user is stored as both creator and
                    ' last updater.
                    P.Updateuser = CurrentUser.GetCurrentUser.UserID
                    P.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Prop.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure, in stamping or in SaveAll, is shown in full and returned as False, the
            ' same result a cancelled wizard gives.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try


    End Function

    Private Const PropertyGrid As String = "Property"

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case Me.FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case PropertyGrid
                Message = "Please map the file columns to the Property columns. Click the import button when finished."
                ' Delimiter and File are copied before SetFileFields so the helper works from the
                ' current file choice when it loads the field list.
                Prop.Delimiter = Delimiter
                Prop.File = File
                Prop.SetFileFields()
        End Select
    End Sub

#End Region
End Class


Class WholesaleInventoryImportBuilder
    Inherits InventoryImportBuilder

    Private ModuleName As String

    Private Prop As New PropertyLeadImport

    Public Sub New()
        MyBase.New(AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules.Wholesale)
    End Sub
End Class

Class RetailInventoryImportBuilder
    Inherits InventoryImportBuilder

    Private ModuleName As String

    Private Prop As New PropertyLeadImport

    Public Sub New()
        MyBase.New(AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules.RetailInventory)
    End Sub

End Class

Class OwnerFinanceInventoryImportBuilder
    Inherits InventoryImportBuilder

    Private ModuleName As String

    Private Prop As New PropertyLeadImport

    Public Sub New()
        MyBase.New(AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules.OwnerFinanceProperty)
    End Sub

End Class

Class WorkEquityInventoryImportBuilder
    Inherits InventoryImportBuilder

    Private ModuleName As String

    Private Prop As New PropertyLeadImport

    Public Sub New()
        MyBase.New(AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules.WorkOnEquity)
    End Sub
End Class
