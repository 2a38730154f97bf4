' Loads a script together with its document, using a prefetch path passed to Database.GetEntity,
' and shows any error in a message box.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.FactoryClasses

Public Class ScriptBuilder

#Region " Script Data Builder "

    Shared Sub GetScriptData(ByVal script As ScriptEntity)

        Dim ScriptPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.ScriptEntity)
        ScriptPrefetchPath.Add(ScriptEntity.PrefetchPathDocument)

        Try
            Database.GetEntity(script, ScriptPrefetchPath)
        Catch ex As Exception
            ' The error is not rethrown, so the caller continues without knowing the load failed.
            XtraMessageBox.Show(ex.ToString, "Script Load Error")

        End Try

    End Sub

#End Region

End Class
