' Wizard-driven importers that read a delimited file, let the user map its columns onto entity
' fields, and save the resulting entity collections. Each Import class sets up a ContactImport
' base with a typed entity collection and extra field labels, then calls MapComboItem. Each
' ImportBuilder holds one importer and registers its grid as a wizard page. When that page is
' entered, TabPageText hands the chosen Delimiter and File to the importer and calls
' SetFileFields. Importing shows the wizard modally and, on OK, saves the collection after most
' builders stamp audit fields; cancel or any exception returns False.
Imports System
Imports System.Windows.Forms

Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Friend Class RehabPropertyImportBuilder
    Inherits ImportBuilder
    ''' <summary>
    ''' The field initializer runs before the constructor body, so Prop.Grid already exists when
    ''' Setup registers it.
    ''' </summary>
    Dim Prop As New PropertyLeadImport
    Sub New()
        Setup()
    End Sub

    Private Sub Setup()
        ' The page title "Property" must match the Case label in TabPageText, or the file settings
        ' are never passed to Prop.
        AddPanelGrid(Prop.Grid, "Property")
    End Sub

    ''' <summary>
    ''' Returns the same collection that Importing fills, stamps and saves, so a caller can read the
    ''' rows after a True result.
    ''' </summary>
    ReadOnly Property ImportedProperties() As EntityCollection(Of PropertyleadEntity)
        Get
            Return Prop.EntityCollection
        End Get
    End Property

    Overrides Function Importing() As Boolean
        ' Selecting the first tab makes every run of the wizard begin at file selection, even if
        ' an earlier run ended on the mapping page.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then

                ' Add the User ID of the logged in User.
                For Each Lead As PropertyleadEntity In Prop.EntityCollection
                    ' Every imported lead is forced into the Rehabilitation module, overwriting
                    ' any module value mapped from the file.
                    Lead.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Rehabilitation)
                    ' Date.Now is read separately for each stamp, so the update and create times
                    ' of one row can differ by a few ticks.
                    Lead.Updatetimestamp = Date.Now
                    Lead.Createtimestamp = Date.Now
                    ' CurrentUser.GetCurrentUser is called again for each field of each row rather
                    ' than once before the loop.
                    Lead.Updateuser = CurrentUser.GetCurrentUser.UserID
                    Lead.Createuser = CurrentUser.GetCurrentUser.UserID
                Next

                ' Saving happens only after every row has been stamped; an exception here or in
                ' the loop is caught below and reported as False.
                SaveAll(Prop.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' ex.ToString shows the full exception text, stack trace included, rather than only
            ' the message.
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Receives the title of the page being entered; FilePage and the grid title choose which
    ''' instruction text is shown.
    ''' </summary>
    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case "Property"
                Message = "Please map the file columns to the Property columns. Click the import button when finished."
                ' Delimiter and File are set before SetFileFields, so the mapping choices reflect
                ' the file picked on the first page, even if the user went back and changed it.
                Prop.Delimiter = Delimiter
                Prop.File = File
                Prop.SetFileFields()
        End Select
    End Sub

End Class 'RehabPropertyImportBuilder


''' <summary>
''' All behaviour comes from PropertyLeadImportBuilder; this class only supplies the Foreclosures
''' property module name and the Foreclosure seller module name.
''' </summary>
Friend Class ForeclosureLeadImportBuilder
    Inherits PropertyLeadImportBuilder
    Sub New()
        MyBase.New(PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Foreclosures), _
            SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.Foreclosure))
    End Sub
End Class

''' <summary>
''' Adds Profession and Company Name as mappable columns for team members.
''' </summary>
Public Class TeamImport
    Inherits ContactImport
    Sub New()
        ' The typed collection is assigned first and MapComboItem is called last, the same order
        ' every importer class here follows.
        Entitycollection = New EntityCollection(Of TeamEntity)

        With Fields
            .Add(TeamFieldIndex.Profession, "Profession")
            .Add(TeamFieldIndex.CompanyName, "Company Name")
        End With

        MapComboItem()
    End Sub

End Class

Public Class BirdogImport
    Inherits ContactImport

    Sub New()
        Entitycollection = New EntityCollection(Of BirdogEntity)
        With Fields
            ' Only Rep ID and Password are registered here as extra columns for this entity.
            .Add(BirdogFieldIndex.RepID, "Rep ID")
            .Add(BirdogFieldIndex.Password, "Password")
        End With

        MapComboItem()
    End Sub
End Class

Public Class DoorknockerImport
    Inherits ContactImport

    Sub New()
        Entitycollection = New EntityCollection(Of DoorknockerEntity)
        With Fields
            ' Same two extra columns as BirdogImport, but mapped onto DoorknockerEntity field
            ' indexes.
            .Add(DoorknockerFieldIndex.RepID, "Rep ID")
            .Add(DoorknockerFieldIndex.Password, "Password")
        End With

        MapComboItem()
    End Sub


End Class

Public Class ContractorImport
    Inherits ContactImport

    Sub New()
        Entitycollection = New EntityCollection(Of ContractorEntity)

        With Fields
            ' Four extra columns are registered, the most of any importer here; labels are what
            ' the user sees when mapping.
            .Add(ContractorFieldIndex.CompanyName, "Company Name")
            .Add(ContractorFieldIndex.Type, "Contractor Type")
            .Add(ContractorFieldIndex.Leadtype, "Lead Type")
            .Add(ContractorFieldIndex.LicenseNumber, "License Number")
        End With

        MapComboItem()
    End Sub


End Class

Public Class AgentImport
    Inherits ContactImport
    Sub New()
        Entitycollection = New EntityCollection(Of AgentEntity)

        With Fields
            ' Company Name is the single extra column for agents.
            .Add(AgentFieldIndex.Companyname, "Company Name")
        End With

        MapComboItem()

    End Sub
End Class

''' <summary>
''' Unlike RehabPropertyImportBuilder, the grid page is registered inside Importing rather than in
''' the constructor.
''' </summary>
Friend Class TeamImportBuilder
    Inherits ImportBuilder

    Dim Team As New TeamImport
    ''' <summary>
    ''' Gridname serves both as the page title given to AddPanelGrid and as the Case label in
    ''' TabPageText, keeping the two in step.
    ''' </summary>
    Const Gridname As String = "Team"

    Sub New()
    End Sub

    Overrides Function Importing() As Boolean
        AddPanelGrid(Team.Grid, Gridname)

        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then
                ' Team rows are saved without setting timestamps or user IDs, unlike the other
                ' builders in this file.
                SaveAll(Team.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Team Member columns. Click the import button when finished."
                Team.Delimiter = Delimiter
                Team.File = File
                Team.SetFileFields()
        End Select
    End Sub
End Class

Friend Class BirdogImportBuilder
    Inherits ImportBuilder

    Dim Birdog As New BirdogImport
    ''' <summary>
    ''' Used for both the page title and the TabPageText match, as in TeamImportBuilder.
    ''' </summary>
    Const Gridname As String = "Birdog"

    Sub New()

    End Sub

    Overrides Function Importing() As Boolean
        AddPanelGrid(Birdog.Grid, Gridname)

        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then

                ' Stamps create and update time and user on each row before saving, since the file
                ' mapping does not supply them.
                For Each Bird As BirdogEntity In Birdog.EntityCollection
                    Bird.Updatetimestamp = Date.Now
                    Bird.Createtimestamp = Date.Now
                    Bird.Updateuser = CurrentUser.GetCurrentUser.UserID
                    Bird.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Birdog.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Birdog columns. Click the import button when finished."
                Birdog.Delimiter = Delimiter
                Birdog.File = File
                Birdog.SetFileFields()
        End Select
    End Sub

End Class 'BirdogImportBuilder

Friend Class DoorknockerImportBuilder
    Inherits ImportBuilder

    ''' <summary>
    ''' The importer is created with the builder, so its grid exists before Importing adds it as a
    ''' page.
    ''' </summary>
    Dim Doorknocker As New DoorknockerImport
    Const Gridname As String = "Doorknocker"

    Sub New()

    End Sub

    Overrides Function Importing() As Boolean
        AddPanelGrid(Doorknocker.Grid, Gridname)

        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then
                ' Same audit stamping as the Birdog builder, applied to DoorknockerEntity rows.
                For Each Door As DoorknockerEntity In Doorknocker.EntityCollection
                    Door.Updatetimestamp = Date.Now
                    Door.Createtimestamp = Date.Now
                    Door.Updateuser = CurrentUser.GetCurrentUser.UserID
                    Door.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Doorknocker.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Doorknocker columns. Click the import button when finished."
                Doorknocker.Delimiter = Delimiter
                Doorknocker.File = File
                Doorknocker.SetFileFields()
        End Select
    End Sub
End Class 'DoorknockerImportBuilder

Friend Class ContractorImportBuilder
    Inherits ImportBuilder

    ''' <summary>
    ''' Holds the ContractorImport whose grid and collection this builder drives.
    ''' </summary>
    Dim Contractor As New ContractorImport
    Const Gridname As String = "Contractor"

    Sub New()

    End Sub

    Overrides Function Importing() As Boolean
        AddPanelGrid(Contractor.Grid, Gridname)

        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then
                ' Audit fields are set on each contractor row just before SaveAll.
                For Each Contract As ContractorEntity In Contractor.EntityCollection
                    Contract.Updatetimestamp = Date.Now
                    Contract.Createtimestamp = Date.Now
                    Contract.Updateuser = CurrentUser.GetCurrentUser.UserID
                    Contract.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Contractor.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Contractor columns. Click the import button when finished."
                Contractor.Delimiter = Delimiter
                Contractor.File = File
                Contractor.SetFileFields()
        End Select
    End Sub

End Class 'ContractorImportBuilder

Friend Class AgentImportBuilder
    Inherits ImportBuilder

    Dim Agent As New AgentImport
    Const Gridname As String = "Agent"

    Sub New()
        ' The base Entities member and Agent.EntityCollection are pointed at one new collection,
        ' replacing the one AgentImport created in its own constructor, so both refer to the same
        ' rows.
        Entities = New EntityCollection(Of AgentEntity)
        Agent.EntityCollection = Entities
    End Sub

    Overrides Function Importing() As Boolean
        AddPanelGrid(Agent.Grid, Gridname)

        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog() = DialogResult.OK Then
                ' Loops over the shared collection, so rows stamped here are the same ones
                ' reachable through Entities.
                For Each Agentt As AgentEntity In Agent.EntityCollection
                    Agentt.Updatetimestamp = Date.Now
                    Agentt.Createtimestamp = Date.Now
                    Agentt.Updateuser = CurrentUser.GetCurrentUser.UserID
                    Agentt.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                SaveAll(Agent.EntityCollection)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try
    End Function

    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                ' As in the other builders, the importer receives the delimiter and file only when
                ' the Agent mapping page is entered.
                Message = "Please map the file columns to the Agent columns. Click the import button when finished."
                Agent.Delimiter = Delimiter
                Agent.File = File
                Agent.SetFileFields()
        End Select
    End Sub

End Class 'AgentImportBuilder
