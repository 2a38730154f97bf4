' Estimate list control that fills its action combo box when built and, when asked to show an
' entity, opens an estimate dialog for it and passes it to AddEntity.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class uiAreaEstimateList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        GridView1.OptionsView.ColumnAutoWidth = True
        Call EstimateAction.AddActionTypes(Me.cbAction)

    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Using dlgAreaEstimate As New dlgAreaEstimate(value)

        ' Only an OK result adds the entity; the Using block disposes the dialog either way.
        If dlgAreaEstimate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call AddEntity(value)
        End If
        End Using


    End Sub

End Class
