' Loads a saved layout identified by its name and a user id. It returns the filled entity, or
' Nothing when the name is empty or when the load fails and the error has been shown.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class LayoutBuilder

#Region " Get Entities "


    Public Shared Function GetLayoutData(ByVal LayoutName As String, ByVal UserID As String) As LayoutEntity

        If LayoutName = "" Then Return Nothing

        Dim Layout As New LayoutEntity(LayoutName, UserID)

        Try

            Database.GetEntity(Layout)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
            Return Nothing
        End Try

        Return Layout

    End Function

#End Region

End Class
End Namespace
