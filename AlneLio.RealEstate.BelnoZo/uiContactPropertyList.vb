#Region " Imports "

Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder.PropertyModuleTypes
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors

#End Region

Public Class uiContactPropertyList
    Inherits uiListBase

    Public Event Property_Added(ByVal item As PropertyleadEntity)
    Public Event Property_Remove(ByVal item As PropertyleadEntity)

    ''' <summary>
    ''' Save and restore share this key so the saved layout is the one read back.
    ''' </summary>
    Private Const LayoutName As String = "ContactPropertyListLayout"

#Region " Constructor "

    Public Sub New()
        InitializeComponent()

    End Sub

#End Region

#Region " Shared sub routines "

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim Property_ As PropertyleadEntity = DirectCast(value, PropertyleadEntity)
        Dim Form_ As New frmPropertyLead(DirectCast(value, PropertyleadEntity))

        'Show form
        Form_.NewClick = AddressOf NewEntity
        ' Saving in the detail form goes through AddEntity, so a property already in the list is
        ' not added again.
        Form_.SaveClick = AddressOf AddEntity
        Form_.DeleteClick = AddressOf RemoveEntity

        ShowDetailForm(Form_)
        Form_.Show()

    End Sub

#End Region

#Region " Public subroutines "

    Public Sub AddProperty(ByVal value As Builder.PropertyModuleTypes.Modules)
        Using Form_ As New dlgPropertySelection(value)

        If Form_.ShowDialog = DialogResult.OK Then

            Dim Properties As HelperClasses.EntityCollection(Of Data.EntityClasses.PropertyleadEntity) = Form_.SelectedProperties
            ' A dialog with no selection adds nothing.
            If Properties Is Nothing Then Exit Sub

            For Each Property_ As PropertyleadEntity In Properties

                Dim Exists As Boolean = False
                For Each Existing_Property As PropertyleadEntity In Me.Entities
                    If Existing_Property.Propertyid = Property_.Propertyid Then
                        Exists = True
                        Exit For
                    End If
                Next

                If Exists = False Then
                    RaiseEvent Property_Added(Property_)
                    ' Each property is added right after its check, so a property picked twice in
                    ' one dialog is linked only once.
                    Entities.Add(Property_)
                End If

            Next
        End If
        End Using
    End Sub

    Public Overrides Sub AddEntity(ByVal Entity As IEntity2)
        Dim Property_ As PropertyleadEntity = DirectCast(Entity, PropertyleadEntity)
        For Each Existing_Property As PropertyleadEntity In Me.Entities
            If Existing_Property.Propertyid = Property_.Propertyid Then
                ' Already linked: leave without raising Property_Added.
                Exit Sub
            End If
        Next

        RaiseEvent Property_Added(Property_)
        Entities.Add(Property_)
    End Sub

    Public Sub RemoveProperty()
        If GridView1.SelectedRowsCount = 0 Then Exit Sub

        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Properties?", "Remove Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            For Index As Integer = 0 To GridView1.SelectedRowsCount - 1
                ' Raise the remove event for every selected row before deleting, because once
                ' DeleteSelectedRows runs the selection and its entities are gone.
                RaiseEvent Property_Remove(DirectCast(GridView1.GetRow(GridView1.GetSelectedRows(Index)), PropertyleadEntity))
            Next
            GridView1.DeleteSelectedRows()
        End If
    End Sub

    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

#End Region

End Class
