' Creates a new, empty template entity of the same concrete type as the template it is given,
' whether selling, purchase, short-sale, letter or envelope. The given template is used only for
' its type, and none of its content is copied.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class TemplateFactory

    Public Overloads Shared Function GetNewTemplate(ByVal template As TemplateEntity) As IEntity2
        ' The first matching type wins; a base TemplateEntity or an unlisted subtype leaves the
        ' Select without a Return and yields Nothing.
        Select Case True
            Case TypeOf template Is SellingtemplateEntity
                Return New SellingtemplateEntity
            Case TypeOf template Is PurchasetemplateEntity
                Return New PurchasetemplateEntity
            Case TypeOf template Is ShortsaletemplateEntity
                Return New ShortsaletemplateEntity
            Case TypeOf template Is LettertemplateEntity
                Return New LettertemplateEntity
            Case TypeOf template Is EnvelopeEntity
                Return New EnvelopeEntity
        End Select
    End Function


End Class
