' A list control of property lead entities that keeps at most one entry per Propertyid. Entries
' arrive from a selection dialog, an importer or a detail form's save. Property_Added is raised
' before each addition and Property_Remove for each grid row being removed. Editing opens a detail
' form inside a container whose buttons call back into this list.
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiMLSPropertyList
    Inherits uiListBase

#Region " Windows Form Designer generated code "
#End Region
    Private Const LayoutName As String = "MLSPropertyListLayout"
#Region " Event Declarations "
    Public Event Property_Added(ByVal item As PropertyleadEntity)
    Public Event Property_Remove(ByVal item As PropertyleadEntity)
#End Region

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim objPropertyLead As PropertyleadEntity = CType(value, PropertyleadEntity)
        Dim objfrmMLSPropertylead As New frmMLSProperty(objPropertyLead)
        Dim objContainer As New frmContainer(objfrmMLSPropertylead)
        ' The form's save goes through AddEntity, so the same duplicate check applies to edits.
        objfrmMLSPropertylead.NewClick = AddressOf Me.NewEntity
        objfrmMLSPropertylead.SaveClick = AddressOf Me.AddEntity
        objfrmMLSPropertylead.DeleteClick = AddressOf Me.RemoveEntity
        ' Closing the form closes its container too.
        objfrmMLSPropertylead.CloseClick = AddressOf objContainer.CloseForm
        Me.ShowDetailForm(objfrmMLSPropertylead)
        objfrmMLSPropertylead.Show()
        objContainer.Show()
    End Sub

    Public Sub AddProperty(ByVal Value As AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules)
        Using objdlgSearch As New dlgPropertySelection(Value)
        Dim objproperty As PropertyleadEntity
        If objdlgSearch.ShowDialog() = DialogResult.OK Then
            Dim colProperty As EntityCollection(Of PropertyleadEntity) = objdlgSearch.SelectedProperties

            If colProperty Is Nothing Then Return
            For Each objproperty In colProperty
                Dim ObjListProperty As PropertyleadEntity
                For Each ObjListProperty In Entities
                    If ObjListProperty.Propertyid = objproperty.Propertyid Then
                        ' A matching Propertyid skips this property: no event is raised and
                        ' nothing is added. For example, selecting ids 5 and 7 while 5 is listed
                        ' adds only 7.
                        GoTo ExitLoop
                    End If
                Next
                RaiseEvent Property_Added(objproperty)
                Entities.Add(objproperty)
ExitLoop:
            Next
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns early when any listed entity already has this Propertyid. Otherwise Property_Added
    ''' fires before the item is placed in Entities.
    ''' </summary>
    Public Overrides Sub AddEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim NewPropVal As PropertyleadEntity = CType(Entity, PropertyleadEntity)
        Dim objOldPropval As PropertyleadEntity
        For Each objOldPropval In Entities
            If objOldPropval.Propertyid = NewPropVal.Propertyid Then
                Return
            End If
        Next
        RaiseEvent Property_Added(NewPropVal)
        Entities.Add(NewPropVal)
    End Sub


    Public Sub RemoveProperty()
        If GridView1.SelectedRowsCount = 0 Then Return
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Properties?", "Remove Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim row As Integer
            For row = 0 To GridView1.SelectedRowsCount - 1
                ' Events are raised for every selected row before deletion, since
                ' DeleteSelectedRows removes the rows that GetRow reads from.
                RaiseEvent Property_Remove(CType(GridView1.GetRow(GridView1.GetSelectedRows()(row)), PropertyleadEntity))
            Next
            GridView1.DeleteSelectedRows()
            row = Nothing
        End If
    End Sub

    Public Overrides Sub Importing()

        Dim objImportHandler As ImportBuilder = New MLSPropertyImportBuilder()
        If Not objImportHandler Is Nothing Then
            objImportHandler.Importing()
            Dim objProperty As PropertyleadEntity
            For Each objProperty In objImportHandler.ImportedEntities
                ' Routing imports through AddEntity drops entries already in the list and repeats
                ' within the import.
                AddEntity(objProperty)
            Next
        End If
        objImportHandler = Nothing
    End Sub

    Public Overloads Sub SaveLayout()
        ' The save and restore overloads share LayoutName, so a restored layout is the one saved
        ' here.
        SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

End Class
