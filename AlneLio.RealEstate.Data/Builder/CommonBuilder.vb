' Fetches an activation record by module name, returning Nothing if the fetch throws after showing
' the error.
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace Builder
Public Class CommonBuilder

    Public Shared Function GetActivationModule(ByVal modulename As String) As ActivationEntity
        Dim activation As New ActivationEntity(modulename)
        Try
            Database.GetEntity(activation)
            Return activation
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Activation Load Error")
            Return Nothing
        End Try
    End Function

End Class
End Namespace
