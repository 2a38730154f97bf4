' Runs the import wizard for one buyer type and saves the rows it produces. Each concrete builder
' passes its BuyerTypes value to the base constructor and creates the matching BuyerImport.
' Importing adds the mapping grid page and shows the wizard. On OK it stamps every imported entity
' with the type, timestamps and current user, then saves the whole collection. When the grid page
' is shown, TabPageText hands the chosen file and delimiter to the import so the file's columns
' can be mapped.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses

Friend MustInherit Class BuyerImportBuilder
    Inherits ImportBuilder

    ''' <summary>
    ''' Assigned only in the concrete subclass constructors; Importing and TabPageText both
    ''' dereference it, so a subclass that leaves it unset fails at run time.
    ''' </summary>
    Protected Buyer As Import
    Private [Type] As BuyerBuilder.BuyerTypes
    Private Const Gridname As String = "Buyer"


    Public Sub New(ByVal item As BuyerBuilder.BuyerTypes)
        [Type] = item
    End Sub

    Public Overrides Function Importing() As Boolean

        'Add Fields Grid
        AddPanelGrid(Buyer.Grid, Gridname)
        ' Resets the wizard to its first tab page, so each run starts from the beginning and not
        ' from a page left selected earlier.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog = DialogResult.OK Then
                For Each item As BuyerEntity In Buyer.EntityCollection
                    item.Discriminator = [Type]
                    ' Each DateTime.Now call reads the clock separately, so the update and create
                    ' timestamps can differ by a few ticks.
                    item.Updatetimestamp = DateTime.Now
                    item.Createtimestamp = DateTime.Now
                    item.Updateuser = CurrentUser.GetCurrentUser.UserID
                    item.Createuser = CurrentUser.GetCurrentUser.UserID
                Next
                ' Reached only after every entity has its type and audit fields, so no row is
                ' saved without a discriminator.
                SaveAll(Buyer.EntityCollection)
                Return True
            Else
                Return False

            End If
        Catch ex As Exception
            ' Any failure in the wizard, the stamping or the save is shown with the full exception
            ' text and reported as False.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try

    End Function    

    Protected Overrides Sub TabPageText(ByVal value As String)

        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Buyer columns. Click the import button when finished."
                ' The file and delimiter are copied each time the grid page is shown, so going
                ' back and choosing another file refreshes the columns offered for mapping.
                Buyer.Delimiter = Delimiter
                Buyer.File = File
                Buyer.SetFileFields()
        End Select
    End Sub    
End Class

Friend Class RehabberImportBuilder
    Inherits BuyerImportBuilder

    Public Sub New()
        MyBase.New(BuyerBuilder.BuyerTypes.Rehabber)
        Buyer = New RehabBuyerImport()
    End Sub
End Class

Friend Class WorkEquityImportBuilder
    Inherits BuyerImportBuilder

    Public Sub New()
        MyBase.New(BuyerBuilder.BuyerTypes.WorkEquity)
        Buyer = New WorkEquityBuyerImport()
    End Sub
End Class

Friend Class OwnerFinanceImportBuilder
    Inherits BuyerImportBuilder

    Public Sub New()
        MyBase.New(BuyerBuilder.BuyerTypes.OwnerFinance)
        Buyer = New OwnerFinanceBuyerImport()
    End Sub
End Class

Friend Class RetailBuyerImportBuilder
    Inherits BuyerImportBuilder

    Public Sub New()
        MyBase.New(BuyerBuilder.BuyerTypes.Retail)
        Buyer = New RetailBuyerImport()
    End Sub
End Class

Friend Class LandlordBuyerImportBuilder
    Inherits BuyerImportBuilder

    Public Sub New()
        MyBase.New(BuyerBuilder.BuyerTypes.Landlord)
        Buyer = New LandlordBuyerImport()
    End Sub
End Class
