' Lists script entities in a grid, opens each one in its own script form whose save, delete and
' new buttons call back into this list, and saves and restores the grid layout under one fixed
' name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class uiScriptList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridView1.OptionsView.ColumnAutoWidth = True

    End Sub

#Region "Declarations"
    ''' <summary>
    ''' SaveLayout and RestoreLayout share this key, so the layout that is restored is the one that
    ''' was saved.
    ''' </summary>
    Private Const LayoutName As String = "ScriptListLayout"
#End Region

#Region "Overrides"

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Script As ScriptEntity
        Script = CType(value, ScriptEntity)

        Dim frm As New frmScript(CType(value, ScriptEntity))
        ' The form's buttons run this list's AddEntity, RemoveEntity and NewEntity.
        frm.SaveClick = AddressOf AddEntity
        frm.DeleteClick = AddressOf RemoveEntity
        frm.NewClick = AddressOf NewEntity

        ' An empty script name gives the window the caption "Script" instead of a blank title.
        If (Script.Scriptname = "") Then
            frm.Text = "Script"
        Else
            frm.Text = Script.Scriptname
        End If
        frm.Show()

    End Sub

#End Region

    Public Overloads Sub SaveLayout()

        SaveLayout(uiScriptList.LayoutName)

    End Sub

    Public Overloads Sub RestoreLayout()

        RestoreLayout(uiScriptList.LayoutName)

    End Sub

End Class
