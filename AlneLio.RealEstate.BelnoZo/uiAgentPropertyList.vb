' Keeps a grid-backed list of property lead entities that can be filled from a selection dialog, a
' detail form's save, or an import, and emptied from the grid selection. Each add path compares
' Propertyid against the current Entities and skips a duplicate, so Property_Added is raised only
' just before a new entity joins the list. Removal raises Property_Remove for each selected row
' before the grid deletes them.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiAgentPropertyList
    Inherits uiListBase

    Public Event Property_Added(ByVal item As PropertyleadEntity)
    Public Event Property_Remove(ByVal item As PropertyleadEntity)
    Private Const LayoutName As String = "AgentPropertyListLayout"

#Region "Constructor"

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#End Region

#Region "Event Handling"

    ''' <summary>
    ''' Opens a non-modal detail form whose save goes back through AddEntity, so saving a property
    ''' already listed adds nothing; the form's agent item is hidden.
    ''' </summary>
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim MLSProperty As PropertyleadEntity = DirectCast(value, PropertyleadEntity)
        Dim dlg As New frmMLSProperty(DirectCast(value, PropertyleadEntity))
        dlg.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        dlg.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        dlg.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        dlg.itmAgent.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ShowDetailForm(dlg)
        dlg.Show()
    End Sub

    Public Sub AddProperty(ByVal value As Data.Builder.PropertyModuleTypes.Modules)
        Using dlg As New dlgPropertySelection(value)
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If dlg.SelectedProperties Is Nothing Then Exit Sub
            For Each NewItem As PropertyleadEntity In dlg.SelectedProperties
                ' A match jumps to NextItem, so an already-listed property is skipped without
                ' raising Property_Added.
                For Each Item As PropertyleadEntity In Me.Entities
                    If Item.Propertyid = NewItem.Propertyid Then GoTo NextItem
                Next
                RaiseEvent Property_Added(NewItem)
                Me.Entities.Add(NewItem)
NextItem:
            Next
        End If
        End Using
    End Sub

    Public Overrides Sub AddEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim objValue As PropertyleadEntity = DirectCast(Entity, PropertyleadEntity)
        For Each item As PropertyleadEntity In Me.Entities
            ' A duplicate Propertyid ends the call silently, before the event fires.
            If item.Propertyid = objValue.Propertyid Then Exit Sub
        Next
        RaiseEvent Property_Added(objValue)
        Me.Entities.Add(objValue)


    End Sub

    Public Sub RemoveProperty()
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Properties?", "Remove Confirm", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            For N As Integer = 0 To GridView1.SelectedRowsCount - 1
                ' Events are raised while the selected handles still resolve to rows; deletion
                ' follows only after every one has been reported.
                RaiseEvent Property_Remove(DirectCast(GridView1.GetRow(GridView1.GetSelectedRows(N)), PropertyleadEntity))
            Next
            GridView1.DeleteSelectedRows()
        End If
    End Sub
#End Region

#Region "Public Methods"

    Public Overrides Sub Importing()
        Dim objImporter As ImportBuilder
        objImporter = New MLSPropertyImportBuilder
        If objImporter IsNot Nothing Then
            objImporter.Importing()
            ' Imported entities go through AddEntity, so any whose Propertyid is already listed
            ' are dropped.
            For Each objProperty As PropertyleadEntity In objImporter.ImportedEntities
                Me.AddEntity(objProperty)
            Next
        End If
        objImporter = Nothing
    End Sub

    ''' <summary>
    ''' Shadows lets callers save or restore without an argument, always under LayoutName.
    ''' </summary>
    Public Shadows Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub
    Public Shadows Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub
#End Region


End Class
