' Imports property rows from a delimited file through a wizard and tags every one with the MLS
' module name before saving. It registers one mapping grid under the key "Property". TabPageText
' feeds the current file and delimiter to the import helper when that page is shown. Importing
' saves the helper's entities only when the wizard closes with OK. ImportProperties exposes the
' same collection afterwards, so a caller can read what was imported.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Class MLSPropertyImportBuilder
    Inherits ImportBuilder

#Region "Imports"
    Private Prop As New PropertyLeadImport

    Public Sub New()
        Setup()
    End Sub

    Private Sub Setup()
        AddPanelGrid(Prop.Grid, PropertyGrid)
    End Sub

    Public ReadOnly Property ImportProperties() As EntityCollection(Of PropertyleadEntity)
        Get
            ' Returns the helper's own collection object, so it shows the module, timestamps and
            ' users set by Importing.
            Return Prop.EntityCollection
        End Get
    End Property

    Public Overrides Function Importing() As Boolean
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Me.Wizard.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim P As PropertyleadEntity
                For Each P In Prop.EntityCollection
                    ' The module name is looked up on each row, but it is the same MLS value for
                    ' every row.
                    P.Module = Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.MLS)
                    P.Updatetimestamp = Date.Now
                    P.Createtimestamp = Date.Now
                    P.Updateuser = CurrentUser.GetCurrentUser.UserID
                    P.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Prop.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Errors from stamping or saving are shown in full and reported as False, just like a
            ' cancelled wizard.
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
                Prop.Delimiter = Delimiter
                Prop.File = File
                Prop.SetFileFields()
        End Select
    End Sub

#End Region
End Class
