Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports TXTextControl

''' <summary>
''' Fills the merge fields of a stored template from records and shows the merged document in
''' print preview: one copy of the template per record, each starting on a new page. A merge field
''' is a text field holding a placeholder of the tables in tbMergeFields.vb, as frmTemplate inserts
''' it; its value is the entity field that the first table knowing the placeholder names. Other
''' placeholders are left as they stand. The template body is the file frmTemplate saves under
''' Database.DirectoryPath.
''' </summary>
Public MustInherit Class MailMerge

    Private Template As TemplateEntity
    Private WorkControl As New TextControl
    Private Documents As New List(Of String)

    Protected UserFields As New UserMergeFields
    Protected User As UserEntity = CurrentUser.GetCurrentUser.User

    Protected Sub New(ByVal template As TemplateEntity)
        Me.Template = template
        WorkControl.CreateControl()
    End Sub

    ''' <summary>
    ''' Merges one copy of the template. Entities(i) fills the placeholders of Fields(i); a Nothing
    ''' entity leaves its placeholders unfilled.
    ''' </summary>
    Protected Sub AddRecord(ByVal Fields() As EntityMergeField, ByVal Entities() As IEntity2)
        WorkControl.Load(Database.DirectoryPath & Template.Templateid, StreamType.InternalUnicodeFormat)
        For Each field As TextField In WorkControl.TextFields
            For i As Integer = 0 To Fields.Length - 1
                If Entities(i) IsNot Nothing AndAlso Fields(i).ContainsKey(field.Text) Then
                    ' A contact that is not of the table's kind lacks that kind's fields.
                    Dim index As Integer = Fields(i).GetFieldIndex(field.Text)
                    If index < Entities(i).Fields.Count Then field.Text = GetText(Entities(i).Fields(index).CurrentValue)
                    Exit For
                End If
            Next
        Next
        Dim rtf As String = ""
        WorkControl.Save(rtf, StringStreamType.RichTextFormat)
        Documents.Add(rtf)
    End Sub

    ''' <summary>
    ''' A single merged copy is previewed as it stands, with the template's headers and footers.
    ''' Several are joined one page after another.
    ''' </summary>
    Protected Sub ShowDocument()
        If Documents.Count > 1 Then
            WorkControl.Load(Documents(0), StringStreamType.RichTextFormat)
            For i As Integer = 1 To Documents.Count - 1
                WorkControl.Selection.Start = WorkControl.Text.Length
                WorkControl.Selection.Text = Chr(12)
                WorkControl.Selection.Load(Documents(i), StringStreamType.RichTextFormat)
            Next
        End If
        If Documents.Count > 0 Then WorkControl.PrintPreview(Template.Name)
        WorkControl.Dispose()
    End Sub

    Private Shared Function GetText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        If TypeOf value Is Date Then Return CDate(value).ToShortDateString()
        If TypeOf value Is Decimal OrElse TypeOf value Is Double Then Return CDec(value).ToString("#,##0.##")
        Return value.ToString()
    End Function

    ''' <summary>
    ''' The seller of the lead's first owner record, as FormBuilder loads it.
    ''' </summary>
    Protected Shared Function GetSeller(ByVal Propertylead As PropertyleadEntity) As SellerEntity
        If Propertylead Is Nothing OrElse Propertylead.Propertyowner.Count = 0 Then Return Nothing
        Return Propertylead.Propertyowner(0).Seller_
    End Function

End Class

''' <summary>
''' Letters and envelopes: one copy per contact, with the user and contact placeholders.
''' </summary>
Public Class ContactMailMerge
    Inherits MailMerge

    Private ContactFields As New ContactMergeFields

    Public Sub New(ByVal template As TemplateEntity, ByVal contacts As IEntityCollection2)
        MyBase.New(template)
        For Each contact As IEntity2 In contacts
            AddRecord(New EntityMergeField() {UserFields, ContactFields}, New IEntity2() {User, contact})
        Next
        ShowDocument()
    End Sub
End Class

Public Class ShortSaleMailMerge
    Inherits MailMerge

    Public Sub New(ByVal template As TemplateEntity, ByVal lien As LienEntity)
        MyBase.New(template)
        Builder.FormBuilder.GetShortSale(lien)
        AddRecord(New EntityMergeField() {UserFields, New SellerMergeFields, New PropertyLeadMergeFields, New LienMergeFields}, _
                  New IEntity2() {User, GetSeller(lien.Propertylead_), lien.Propertylead_, lien})
        ShowDocument()
    End Sub
End Class

Public Class PurchaseMailMerge
    Inherits MailMerge

    Public Sub New(ByVal template As TemplateEntity, ByVal propertylead As PropertyleadEntity)
        MyBase.New(template)
        Builder.FormBuilder.GetPurchaseForm(propertylead)
        AddRecord(New EntityMergeField() {UserFields, New SellerMergeFields, New PropertyLeadMergeFields}, _
                  New IEntity2() {User, GetSeller(propertylead), propertylead})
        ShowDocument()
    End Sub
End Class

Public Class PurchaseOfferMerge
    Inherits MailMerge

    Public Sub New(ByVal template As TemplateEntity, ByVal offer As PurchaseofferEntity)
        MyBase.New(template)
        Builder.FormBuilder.GetPurchaseOffer(offer)
        AddRecord(New EntityMergeField() {UserFields, New SellerMergeFields, New PropertyLeadMergeFields, New PurchaseOffersMergeFields}, _
                  New IEntity2() {User, GetSeller(offer.Propertylead_), offer.Propertylead_, offer})
        ShowDocument()
    End Sub
End Class

Public Class SellingMailMerge
    Inherits MailMerge

    Public Sub New(ByVal template As TemplateEntity, ByVal propertylead As PropertyleadEntity)
        MyBase.New(template)
        Builder.FormBuilder.GetSellingForm(propertylead)
        AddRecord(New EntityMergeField() {UserFields, New PropertyLeadMergeFields}, New IEntity2() {User, propertylead})
        ShowDocument()
    End Sub
End Class

''' <summary>
''' The offer is loaded with its buyer and property, which fill the selling placeholders of
''' SellingTreeBuilder.
''' </summary>
Public Class BuyerOfferMerge
    Inherits MailMerge

    Public Sub New(ByVal template As TemplateEntity, ByVal offer As BuyerofferEntity)
        MyBase.New(template)
        Dim OfferPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.BuyerofferEntity)
        OfferPrefetchPath.Add(BuyerofferEntity.PrefetchPathContact_)
        OfferPrefetchPath.Add(BuyerofferEntity.PrefetchPathPropertylead_)
        Database.GetEntity(offer, OfferPrefetchPath)
        AddRecord(New EntityMergeField() {UserFields, New PropertyLeadMergeFields, New BuyerMergeFields, New PurchaseOffersMergeFields}, _
                  New IEntity2() {User, offer.Propertylead_, offer.Contact_, offer})
        ShowDocument()
    End Sub
End Class
