' Reloads an entity of one of seven document-bearing types together with its related document
' record. Each public overload builds a prefetch path rooted at its own entity type, adds the
' Document path, and hands both to LoadDocument. LoadDocument refreshes the passed entity in
' place. Nothing is returned, so callers read the document from the entity afterwards.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class DocumentBuilder

    ''' <summary>
    ''' The path's root type has to match the entity being fetched, which is why each entity type
    ''' gets its own overload and path instead of sharing one.
    ''' </summary>
    Public Shared Sub GetDocument(ByVal value As FileEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.FileEntity)
        prefetch.Add(FileEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)


    End Sub

    Public Shared Sub GetDocument(ByVal value As ShortsaleformEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ShortsaleformEntity)
        prefetch.Add(ShortsaleformEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    Public Shared Sub GetDocument(ByVal value As RepairbidEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.RepairbidEntity)
        prefetch.Add(RepairbidEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    Public Shared Sub GetDocument(ByVal value As TemplateEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.TemplateEntity)
        prefetch.Add(TemplateEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    Public Shared Sub GetDocument(ByVal value As LoandocumentEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LoandocumentEntity)
        prefetch.Add(LoandocumentEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    Public Shared Sub GetDocument(ByVal value As ScriptEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ScriptEntity)
        prefetch.Add(ScriptEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    Public Shared Sub GetDocument(ByVal value As ShortsalerequirementEntity)

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ShortsalerequirementEntity)
        prefetch.Add(ShortsalerequirementEntity.PrefetchPathDocument)

        LoadDocument(value, prefetch)

    End Sub

    ''' <summary>
    ''' Any failure is shown in a message box and then swallowed, so the calling overload and its
    ''' caller get no signal that the document was not loaded.
    ''' </summary>
    Private Shared Sub LoadDocument(ByVal value As IEntity2, ByVal Prefetch As IPrefetchPath2)

        Try
            Database.GetEntity(value, Prefetch)


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Document could not be retrieved.")
        End Try

    End Sub

End Class
End Namespace
