' Loads entity graphs for the form and letter screens. Each routine builds an LLBLGen prefetch
' path from a root entity down to the related rows a form uses, then passes the caller's entity
' and that path to Database.GetEntity. The Sub routines return nothing, so callers read the loaded
' data from the entity they passed in. No routine rethrows: a failed load is shown in a DevExpress
' message box and the caller carries on.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace Builder

    Public Class FormBuilder

#Region " Document Builder "

        Public Shared Sub GetDocument(ByVal Letter As LetterscheduleEntity)

            ' A Letter of Nothing is ignored silently, so nothing is loaded and no error is
            ' raised.
            If Letter Is Nothing Then Exit Sub

            Dim DocumentPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.LetterscheduleEntity)
            ' This is a two-level path, the schedule's template and then that template's document,
            ' so both are attached under the letter.
            DocumentPrefetchPath.Add(LetterscheduleEntity.PrefetchPathTemplate).SubPath.Add(TemplateEntity.PrefetchPathDocument)

            Try
                Database.GetEntity(Letter, DocumentPrefetchPath)

            Catch ex As Exception
                ' Errors are only displayed, not rethrown, so the caller cannot tell a failed load
                ' from a successful one.
                XtraMessageBox.Show(ex.ToString, "Error Retrieving Document.")

            End Try


        End Sub

        Public Shared Sub GetDocument(ByVal Template As TemplateEntity)

            If Template Is Nothing Then Exit Sub

            Dim DocumentPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.TemplateEntity)
            DocumentPrefetchPath.Add(TemplateEntity.PrefetchPathDocument)

            Try
                Database.GetEntity(Template, DocumentPrefetchPath)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Error Retrieving Document.")

            End Try

        End Sub
#End Region

#Region " Letter Campaign Builder "

        Public Shared Function GetLetterCampaign(ByVal Letter As LetterscheduleEntity)

            ' This is read before the Try, so a Letter of Nothing raises an exception to the
            ' caller instead of reaching the message box.
            Dim LetterCampaign As LettercampaignEntity = Letter.Lettercampaign_

            Try
                ' Refetches the campaign object held by the letter. Success returns that same
                ' instance, and failure returns Nothing after the message.
                Database.GetEntity(LetterCampaign)
                Return LetterCampaign

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Error Retrieving Campaign.")
                Return Nothing

            End Try

        End Function

#End Region

#Region " Short Sale Builder "

        Shared Sub GetShortSale(ByVal Lien As LienEntity)

            Dim ShortSalePrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.LienEntity)

            ' Each node is a sub path of the one before it: lien, then property lead, then
            ' property owner, then seller.
            ShortSalePrefetchPath.Add(LienEntity.PrefetchPathPropertylead_).SubPath.Add(PropertyleadEntity.PrefetchPathPropertyowner).SubPath.Add(PropertyownerEntity.PrefetchPathSeller_)

            Try
                Database.GetEntity(Lien, ShortSalePrefetchPath)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Lien Load Error")

            End Try

        End Sub

#End Region

#Region " Purchase Builder "

        Shared Sub GetPurchaseOffer(ByVal Offer As PurchaseofferEntity)

            Dim OfferPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.PurchaseofferEntity)

            ' Uses the same lead, owner and seller chain as the lien load, but rooted at the
            ' offer.
            OfferPrefetchPath.Add(PurchaseofferEntity.PrefetchPathPropertylead_).SubPath.Add(PropertyleadEntity.PrefetchPathPropertyowner).SubPath.Add(PropertyownerEntity.PrefetchPathSeller_)

            Try
                Database.GetEntity(Offer, OfferPrefetchPath)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Offer Load Error")

            End Try

        End Sub

        Public Shared Sub GetPurchaseForm(ByVal Propertylead As PropertyleadEntity)

            Dim FormPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.PropertyleadEntity)

            ' Starts one level lower than the offer and lien loads, with owner and then seller.
            FormPrefetchPath.Add(PropertyleadEntity.PrefetchPathPropertyowner).SubPath.Add(PropertyownerEntity.PrefetchPathSeller_)

            Try
                Database.GetEntity(Propertylead, FormPrefetchPath)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Property Load Error")

            End Try

        End Sub

#End Region

#Region " Selling Builder "

        Shared Sub GetSellingForm(ByVal Propertylead As PropertyleadEntity)

        End Sub

#End Region

    End Class

End Namespace
