' Loads a template's document through a one-level prefetch path and declares an Integer enum of
' template kinds.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace Builder

    Public Class TemplateBuilder

#Region " Template Data Builder "

        ''' <summary>
        ''' Unlike FormBuilder.GetDocument, this has no check for Nothing, and errors are only shown
        ''' in a message box.
        ''' </summary>
        Shared Sub GetTemplateData(ByVal template As TemplateEntity)

            Dim TemplatePrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.TemplateEntity)
            TemplatePrefetchPath.Add(TemplateEntity.PrefetchPathDocument)

            Try
                Database.GetEntity(template, TemplatePrefetchPath)
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Template Load Error")

            End Try

        End Sub

#End Region

        ''' <summary>
        ''' The members take the default values 0 to 3 in the order declared, so reordering them
        ''' changes their numbers.
        ''' </summary>
        Enum TemplateType As Integer
            Letter
            Purchase
            Selling
            ShortSale
        End Enum

    End Class

End Namespace
