' Loads sellers and their related data through LLBLGen adapters and the shared Database helper.
' GetSellerLeadData fills one seller's files, notes, call logs, property-owner links and
' reminders, plus the reminders and property leads reached through the link tables. GetSellerLeads
' lists the sellers of one module. The two FilterCollection overloads turn search fields into
' AND-ed predicates. When every criterion is empty or zero, they return an empty collection
' without querying.
Imports DevExpress.XtraEditors
Imports self = AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LLBL = AlneLio.RealEstate.Data.HelperClasses

Namespace Builder
    Public Class SellerBuilder

        ''' <summary>
        ''' The five child collections are cleared before the fetch so that a repeated load for the
        ''' same seller starts from empty. Any failure is shown to the user and swallowed, so the
        ''' caller gets back whatever was loaded before the error.
        ''' </summary>
        Public Shared Sub GetSellerLeadData(ByVal Seller As self.SellerEntity)
            Seller.File.Clear()
            Seller.Note.Clear()
            Seller.Calllog.Clear()
            Seller.Propertyowner.Clear()
            Seller.Contactreminder.Clear()

            ' The path is rooted at the contact entity type. The seller-level Propertyowner path
            ' sits beside the contact-level File, Note, Calllog and Contactreminder paths.
            Dim prefetchPath As New PrefetchPath2(EntityType.ContactEntity)

            prefetchPath.Add(self.ContactEntity.PrefetchPathFile)
            prefetchPath.Add(self.ContactEntity.PrefetchPathNote)
            prefetchPath.Add(self.ContactEntity.PrefetchPathCalllog)
            prefetchPath.Add(self.SellerEntity.PrefetchPathPropertyowner)
            prefetchPath.Add(self.ContactEntity.PrefetchPathContactreminder)

            Try
                Using adapter As New Data.Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection

                    adapter.FetchEntity(Seller, prefetchPath)
                    ' The reminders and property leads are reached through the Contactreminder and
                    ' Propertyowner link tables. They are fetched separately, by relation, in the
                    ' same adapter session.
                    adapter.FetchEntityCollection(Seller.ReminderCollectionViaContactreminder, Seller.GetRelationInfoReminderCollectionViaContactreminder)
                    adapter.FetchEntityCollection(Seller.PropertyleadCollectionViaPropertyowner, Seller.GetRelationInfoPropertyleadCollectionViaPropertyowner)

                    adapter.CloseConnection()

                End Using
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Seller Load Error")
            End Try
        End Sub

        ''' <summary>
        ''' Returns the property leads linked to the seller through Propertyowner. Returns Nothing
        ''' after showing the error if the fetch fails, so callers must check for Nothing.
        ''' </summary>
        Public Shared Function GetProperties(ByVal Seller As self.SellerEntity) As LLBL.EntityCollection(Of self.PropertyleadEntity)

            Dim Plc As New LLBL.EntityCollection(Of self.PropertyleadEntity)

            Try
                Database.GetCollection(Plc, Seller.GetRelationInfoPropertyleadCollectionViaPropertyowner)

                Return Plc

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Property Load Error")
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' There is no Try block here, so a failure in GetCollection propagates to the caller. The
        ''' Module field is compared with the name that GetModuleName gives for the module type.
        ''' </summary>
        Public Shared Function GetSellerLeads(ByVal type As SellerModuleTypes.SellerModules) As LLBL.EntityCollection(Of self.SellerEntity)
            Dim Bucket As IRelationPredicateBucket
            Dim Filter As New PredicateExpression

            Filter.Add(LLBL.SellerFields.Module = SellerModuleTypes.GetModuleName(type))

            Dim Sel As New LLBL.EntityCollection(Of self.SellerEntity)
            Bucket = New RelationPredicateBucket(Filter)

            Database.GetCollection(Sel, Bucket)

            Bucket = Nothing
            Filter = Nothing
            Return Sel
        End Function

        Public Shared Function FilterCollection(ByVal City As String, ByVal County As String, ByVal ZipCode As String, _
                                                ByVal AreaName As String, ByVal PropertyType As String, _
                                                ByVal PropertyStatus As String, ByVal Beds As Integer, ByVal Baths As Integer, _
                                                ByVal FromSQFeet As Integer, ByVal ToSQFeet As Integer, _
                                                ByVal ToFMV As Decimal, ByVal FromFMV As Decimal, _
                                                ByVal FirstName As String, ByVal LastName As String, ByVal LeadType As String, ByVal SellerStatus As String) As LLBL.EntityCollection(Of self.SellerEntity)

            ' Zero and the empty string both mean "criterion not set". If none is set, the Else
            ' branch returns an empty collection rather than every seller.
            If City <> "" _
                Or County <> "" _
                Or ZipCode <> "" _
                Or AreaName <> "" _
                Or PropertyType <> "" _
                Or PropertyStatus <> "" _
                Or Beds <> 0 _
                Or Baths <> 0 _
                Or FromSQFeet <> 0 _
                Or ToSQFeet <> 0 _
                Or ToFMV <> 0 _
                Or FromFMV <> 0 _
                Or FirstName <> "" _
                Or LastName <> "" _
                Or LeadType <> "" _
                Or SellerStatus <> "" Then

                Dim Filter As New PredicateExpression
                Dim Sel As New LLBL.EntityCollection(Of self.SellerEntity)
                Dim Bucket As RelationPredicateBucket

                ' Price and square-foot bounds are inclusive, and either end may be set alone. For
                ' example, FromFMV = 100000 with ToFMV = 0 adds only Salesprice >= 100000.
                If FromFMV <> 0 Then Filter.Add(LLBL.PropertyleadFields.Salesprice >= FromFMV)
                If ToFMV <> 0 Then Filter.Add(LLBL.PropertyleadFields.Salesprice <= ToFMV)
                If ToSQFeet <> 0 Then Filter.Add(LLBL.PropertyleadFields.Squarefeet <= ToSQFeet)
                If FromSQFeet <> 0 Then Filter.Add(LLBL.PropertyleadFields.Squarefeet >= FromSQFeet)
                ' Beds and Baths are minimums, not exact matches.
                If Baths <> 0 Then Filter.Add(LLBL.PropertyleadFields.Baths >= Baths)
                If Beds <> 0 Then Filter.Add(LLBL.PropertyleadFields.Beds >= Beds)
                If PropertyStatus <> "" Then Filter.Add(LLBL.PropertyleadFields.Status = PropertyStatus)
                If PropertyType <> "" Then Filter.Add(LLBL.PropertyleadFields.Propertytype = PropertyType)
                If AreaName <> "" Then Filter.Add(LLBL.PropertyleadFields.Area = AreaName)
                If ZipCode <> "" Then Filter.Add(LLBL.PropertyleadFields.Zip = ZipCode)
                If County <> "" Then Filter.Add(LLBL.PropertyleadFields.County = County)
                If City <> "" Then Filter.Add(LLBL.PropertyleadFields.City = City)

                If FirstName <> "" Then Filter.Add(LLBL.SellerFields.Firstname = FirstName)
                If LastName <> "" Then Filter.Add(LLBL.SellerFields.Lastname = LastName)
                If LeadType <> "" Then Filter.Add(LLBL.SellerFields.Leadtype = LeadType)
                If SellerStatus <> "" Then Filter.Add(LLBL.SellerFields.Status = SellerStatus)

                Bucket = New RelationPredicateBucket(Filter)

                ' These two relations join Seller to Propertyowner and Propertyowner to
                ' Propertylead. Without them the Propertylead field predicates above could not be
                ' applied to a seller query.
                Bucket.Relations.Add(self.SellerEntity.Relations.PropertyownerEntityUsingSeller)
                Bucket.Relations.Add(self.PropertyownerEntity.Relations.PropertyleadEntityUsingPropertyid)

                Database.GetCollection(Sel, Bucket)

                Bucket = Nothing
                Filter = Nothing
                Return Sel
            Else
                ' The result is a new empty collection, not Nothing, so callers can bind it
                ' directly.
                Return New LLBL.EntityCollection(Of self.SellerEntity)
            End If

        End Function


        ''' <summary>
        ''' Filters on seller fields only. ModuleName is always applied, but on its own it does not
        ''' trigger a query.
        ''' </summary>
        Public Shared Function FilterCollection(ByVal LeadType As String, ByVal Status As String, ByVal City As String, ByVal State As String, ByVal ModuleName As String) As LLBL.EntityCollection(Of self.SellerEntity)

            ' ModuleName is left out of this test. A call with only ModuleName set returns an
            ' empty collection.
            If State <> "" Or LeadType <> "" Or Status <> "" Or City <> "" Then

                Dim Filter As New PredicateExpression
                Dim Sel As New LLBL.EntityCollection(Of self.SellerEntity)
                ' The bucket is built from Filter before any predicates are added to Filter.
                Dim Bucket As New RelationPredicateBucket(Filter)

                Filter.Add(LLBL.SellerFields.Module = ModuleName)
                If LeadType <> "" Then Filter.Add(LLBL.SellerFields.Leadtype = LeadType)
                If Status <> "" Then Filter.Add(LLBL.SellerFields.Status = Status)
                If City <> "" Then Filter.Add(LLBL.SellerFields.City = City)
                If State <> "" Then Filter.Add(LLBL.SellerFields.State = State)

                Database.GetCollection(Sel, Bucket)

                Bucket = Nothing
                Filter = Nothing
                Return Sel
            Else
                Return New LLBL.EntityCollection(Of self.SellerEntity)
            End If

        End Function


    End Class
End Namespace
