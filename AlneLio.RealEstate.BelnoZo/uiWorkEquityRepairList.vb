' Lists repairs in the inherited grid and opens an edit dialog for a chosen one, adding newly
' created repairs to the list once confirmed. The grid layout is saved and restored under one
' fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Use this user control to show a list of repairs
''' </summary>
Public Class uiWorkEquityRepairList

#Region " Consts & fields "
    Private Const LayoutName As String = "WorkEquityRepairListLayout"
#End Region

#Region " Public methods "

    Public Sub New()
        InitializeComponent()

        'show the auto widt, that's nicer.
        MyBase.GridView1.OptionsView.ColumnAutoWidth = True
    End Sub

#End Region

#Region " Overrides "

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Repair As RepairEntity = CType(value, RepairEntity)
        Dim dlg As dlgRepair = New dlgRepair(Repair)
        ' A repair joins the list only when it is still new and the dialog returned OK.
        If dlg.ShowDialog = DialogResult.OK And Repair.IsNew Then
            MyBase.Entities.Add(Repair)
        End If
        dlg.Dispose()
    End Sub

#End Region

#Region " Public methods "

	Public Sub SaveLayout()
		MyBase.SaveLayout(LayoutName)
	End Sub

	Public Sub RestoreLayout()
		MyBase.RestoreLayout(LayoutName)
    End Sub

#End Region

End Class
