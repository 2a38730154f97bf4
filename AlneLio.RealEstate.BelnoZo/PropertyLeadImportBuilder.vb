' Imports property leads from one delimited file, together with up to three sellers and six liens
' per row, each mapped on its own wizard page. Setup loads the existing bank lenders and registers
' ten mapping grids, and TabPageText passes the current file and delimiter to whichever helper's
' page is shown. On an OK result, Importing walks the property rows by index and pairs row i with
' row i of every seller and lien helper that holds rows. It links sellers through new owner
' records and liens directly, then saves the property collection. Lien lender names are matched
' against the cached lenders, and an unknown name gets a new lender that later rows reuse.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Class PropertyLeadImportBuilder
    Inherits ImportBuilder
    ''' <summary>
    ''' Module names stamped onto imported property and seller rows, set once by whichever
    ''' constructor is used.
    ''' </summary>
    Private PropertyModuleName As String
    Private SellerModuleName As String

#Region "Imports"
    Private Prop As New PropertyLeadImport

    ''' <summary>
    ''' Exposes the helper's collection so a caller can see, after Importing, the rows that were
    ''' stamped and linked.
    ''' </summary>
    Public ReadOnly Property ImportedProperties() As EntityCollection(Of PropertyleadEntity)
        Get
            Return Prop.EntityCollection
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh collection on each get, seller 1 rows first, then 2, then 3. If each helper
    ''' holds 4 rows, it returns 12 sellers. Adding to the result leaves the helpers unchanged.
    ''' </summary>
    Public ReadOnly Property ImportedSellers() As EntityCollection(Of SellerEntity)
        Get
            Dim s As SellerEntity
            Dim ec As New EntityCollection(Of SellerEntity)
            For Each s In Me.Seller1.EntityCollection
                ec.Add(s)
            Next
            For Each s In Me.Seller2.EntityCollection
                ec.Add(s)
            Next
            For Each s In Me.seller3.EntityCollection
                ec.Add(s)
            Next

            Return ec
        End Get
    End Property

    Public Sub New()
        ' With no arguments, properties are stamped as property leads and sellers as seller leads.
        PropertyModuleName = Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)
        SellerModuleName = Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)
        Setup()
    End Sub

    ''' <summary>
    ''' Overrides only the property module; sellers still default to the seller-lead module.
    ''' </summary>
    Public Sub New(ByVal PropertyModule As String)
        PropertyModuleName = PropertyModule
        SellerModuleName = Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)
        Setup()
    End Sub

    Public Sub New(ByVal PropertyModule As String, ByVal SellerModule As String)
        PropertyModuleName = PropertyModule
        SellerModuleName = SellerModule
        Setup()
    End Sub

    ''' <summary>
    ''' Bank lenders loaded once per builder. SetLender searches this list and appends the lenders
    ''' it creates, so a new name seen on several rows yields one lender.
    ''' </summary>
    Private lenders As EntityCollection(Of LenderEntity)

    Private Sub Setup()
        ' Only bank-type lenders are loaded, so a lien whose name matches no lender in this list
        ' gets a newly created lender.
        lenders = Builder.LenderBuilder.GetLenders(Builder.LenderBuilder.LenderTypes.Bank)

        ' The helpers are created here, and they must exist before AddPanelGrid reads their grids
        ' below.
        Seller1 = New SellerImport
        Seller2 = New SellerImport
        seller3 = New SellerImport

        Lien1 = New LienImport
        Lien2 = New LienImport
        Lien3 = New LienImport
        Lien4 = New LienImport
        Lien5 = New LienImport
        Lien6 = New LienImport

        ' Each grid is registered under a page key that TabPageText later switches on, so the keys
        ' and its cases must stay in step.
        AddPanelGrid(Prop.Grid, PropertyGrid)

        AddPanelGrid(Me.Seller1.Grid, Me.SellerGrid1)
        AddPanelGrid(Me.Seller2.Grid, Me.SellerGrid2)
        AddPanelGrid(Me.seller3.Grid, Me.SellerGrid3)

        AddPanelGrid(Me.Lien1.Grid, Me.LienGrid1)
        AddPanelGrid(Me.Lien2.Grid, Me.LienGrid2)
        AddPanelGrid(Me.Lien3.Grid, Me.LienGrid3)
        AddPanelGrid(Me.Lien4.Grid, Me.LienGrid4)
        AddPanelGrid(Me.Lien5.Grid, Me.LienGrid5)
        AddPanelGrid(Me.Lien6.Grid, Me.LienGrid6)

    End Sub

    Public Overrides Function Importing() As Boolean
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        'we have to import the multi leveled objects outselves
        Try
            If Me.Wizard.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim i As Integer

                Dim L As LienEntity
                Dim O As PropertyownerEntity
                Dim P As PropertyleadEntity
                Dim S As SellerEntity
                ' Rows are matched by position: property row i takes row i of each seller and lien
                ' helper, so all helpers read the same file. With 3 file rows and only Seller1 and
                ' Lien1 mapped, each property gets one owner link and one lien. A helper with
                ' fewer rows than the property helper makes the index lookup throw, and the Catch
                ' turns that into False.
                For i = 0 To Me.Prop.EntityCollection.Count - 1
                    P = Prop.EntityCollection(i)
                    P.Module = Me.PropertyModuleName
                    P.Updatetimestamp = Date.Now
                    P.Updateuser = CurrentUser.GetCurrentUser.UserID
                    P.Createuser = CurrentUser.GetCurrentUser.UserID
                    ' A seller helper with no rows skips that seller slot for every property.
                    If Me.Seller1.EntityCollection.Count > 0 Then
                        ' Seller and property are joined by a new owner record added to both
                        ' sides, not by referencing each other directly.
                        O = New PropertyownerEntity
                        O.Updatetimestamp = Date.Now
                        O.Updateuser = CurrentUser.GetCurrentUser.UserID
                        O.Createuser = CurrentUser.GetCurrentUser.UserID
                        S = Me.Seller1.EntityCollection(i)
                        S.Module = Me.SellerModuleName
                        S.Propertyowner.Add(O)
                        P.Propertyowner.Add(O)

                    End If

                    If Me.Seller2.EntityCollection.Count > 0 Then
                        O = New PropertyownerEntity
                        O.Updatetimestamp = Date.Now
                        O.Updateuser = CurrentUser.GetCurrentUser.UserID
                        O.Createuser = CurrentUser.GetCurrentUser.UserID
                        S = Me.Seller2.EntityCollection(i)
                        S.Module = Me.SellerModuleName
                        S.Propertyowner.Add(O)
                        P.Propertyowner.Add(O)
                    End If

                    If Me.seller3.EntityCollection.Count > 0 Then
                        O = New PropertyownerEntity
                        O.Updatetimestamp = Date.Now
                        O.Updateuser = CurrentUser.GetCurrentUser.UserID
                        O.Createuser = CurrentUser.GetCurrentUser.UserID
                        S = Me.seller3.EntityCollection(i)
                        S.Module = Me.SellerModuleName
                        S.Propertyowner.Add(O)
                        P.Propertyowner.Add(O)
                    End If


                    ' Liens attach straight to the property, after SetLender has resolved the
                    ' lender name read from the file to a lender entity.
                    If Me.Lien1.EntityCollection.Count > 0 Then
                        L = Me.Lien1.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If
                    If Me.Lien2.EntityCollection.Count > 0 Then
                        L = Me.Lien2.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If
                    If Me.Lien3.EntityCollection.Count > 0 Then
                        L = Me.Lien3.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If
                    If Me.Lien4.EntityCollection.Count > 0 Then
                        L = Me.Lien4.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If
                    If Me.Lien5.EntityCollection.Count > 0 Then
                        L = Me.Lien5.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If
                    If Me.Lien6.EntityCollection.Count > 0 Then
                        L = Me.Lien6.EntityCollection(i)
                        L.Updatetimestamp = Date.Now
                        L.Updateuser = CurrentUser.GetCurrentUser.UserID
                        L.Createuser = CurrentUser.GetCurrentUser.UserID
                        SetLender(L)
                        P.Lien.Add(L)
                    End If

                Next
                ' Only the property collection is passed to SaveAll; sellers, owners, liens and
                ' new lenders are attached to it through the relations built above.
                SaveAll(Prop.EntityCollection)


                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Importing")
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Resolves the lender name on a lien. A blank name clears it, a name equal to a cached
    ''' lender's company name links that lender, and any other name creates a lender, links it and
    ''' adds it to the cache. Two rows naming the same unknown bank therefore share one new lender.
    ''' </summary>
    Private Sub SetLender(ByVal Lien As LienEntity)
        If Lien Is Nothing Then
            Return
        End If
        ' An empty name column leaves the lien without a lender (an empty key names no lender row).
        If Lien.Lender = "" Then
            Lien.Lender = Nothing
            Return
        End If
        Dim Lender As LenderEntity
        For Each Lender In lenders
            ' The first matching company name wins, and the search stops there.
            If Lender.Companyname = Lien.Lender Then
                Lien.Lender_ = Lender
                Exit For
            End If
        Next
        ' This is reached only with a non-blank name, so a lender is created only when the search
        ' found no match.
        If Not Lien.Lender = "" And Lien.Lender_ Is Nothing Then
            Lender = New LenderEntity
            Lender.Discriminator = 0
            Lender.Companyname = Lien.Lender
            Lender.Updatetimestamp = Date.Now
            Lender.Updateuser = CurrentUser.GetCurrentUser.UserID
            Lender.Createuser = CurrentUser.GetCurrentUser.UserID

            Lien.Lender_ = Lender
            ' Caching the new lender lets later liens with the same name link to it instead of
            ' creating another.
            lenders.Add(Lender)
        End If
    End Sub

    ''' <summary>
    ''' These page keys are both the names AddPanelGrid registers and the values TabPageText
    ''' switches on.
    ''' </summary>
    Private Const PropertyGrid As String = "Property"
    Private Seller1 As SellerImport
    Private Const SellerGrid1 As String = "Seller1"
    Private Seller2 As SellerImport
    Private Const SellerGrid2 As String = "Seller2"
    Private seller3 As SellerImport
    Private Const SellerGrid3 As String = "Seller3"
    Private Lien1 As LienImport
    Private Const LienGrid1 As String = "Lien1"
    Private Lien2 As LienImport
    Private Const LienGrid2 As String = "Lien2"
    Private Lien3 As LienImport
    Private Const LienGrid3 As String = "Lien3"
    Private Lien4 As LienImport
    Private Const LienGrid4 As String = "Lien4"
    Private Lien5 As LienImport
    Private Const LienGrid5 As String = "Lien5"
    Private Lien6 As LienImport
    Private Const LienGrid6 As String = "Lien6"

    ''' <summary>
    ''' Called with the key of the page being shown. Each mapping page first hands its helper the
    ''' current File and Delimiter, then loads the file's fields for mapping, so every helper reads
    ''' the same file.
    ''' </summary>
    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case Me.FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Me.PropertyGrid
                Message = "Please map the file columns to the Property columns. Click the import button when finished."
                Prop.Delimiter = Delimiter
                Prop.File = File
                Prop.SetFileFields()
            Case Me.SellerGrid1
                Message = "Please map the file columns to the first Seller columns. Click the import button when finished."
                Seller1.Delimiter = Delimiter
                Seller1.File = File
                Seller1.SetFileFields()
            Case Me.SellerGrid2
                Message = "Please map the file columns to the second Seller columns. Click the import button when finished."
                Seller2.Delimiter = Delimiter
                Seller2.File = File
                Seller2.SetFileFields()
            Case Me.SellerGrid3
                Message = "Please map the file columns to the third Seller columns. Click the import button when finished."
                seller3.Delimiter = Delimiter
                seller3.File = File
                seller3.SetFileFields()
            Case Me.LienGrid1
                Message = "Please map the file columns to the first Lien columns. Click the import button when finished."
                Lien1.Delimiter = Delimiter
                Lien1.File = File
                Lien1.SetFileFields()
            Case Me.LienGrid2
                Message = "Please map the file columns to the second Lien columns. Click the import button when finished."
                Lien2.Delimiter = Delimiter
                Lien2.File = File
                Lien2.SetFileFields()
            Case Me.LienGrid3
                Message = "Please map the file columns to the third Lien columns. Click the import button when finished."
                Lien3.Delimiter = Delimiter
                Lien3.File = File
                Lien3.SetFileFields()
            Case Me.LienGrid4
                Message = "Please map the file columns to the fourth Lien columns. Click the import button when finished."
                Lien4.Delimiter = Delimiter
                Lien4.File = File
                Lien4.SetFileFields()
            Case Me.LienGrid5
                Message = "Please map the file columns to the fifth Lien columns. Click the import button when finished."
                Lien5.Delimiter = Delimiter
                Lien5.File = File
                Lien5.SetFileFields()
            Case Me.LienGrid6
                Message = "Please map the file columns to the sixth Lien columns. Click the import button when finished."
                Lien6.Delimiter = Delimiter
                Lien6.File = File
                Lien6.SetFileFields()
        End Select
    End Sub

#End Region
End Class
