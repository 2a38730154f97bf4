' A modal dialog edits an EstimateEntity in place: the constructor loads its fields into the
' controls, OK writes them back with the update time and user, and Cancel closes without writing.
Imports AlneLio.RealEstate.Data.DatasetLossReserves
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Public Class dlgAreaEstimate

    Inherits dlgBase
    Dim Estimate As EstimateEntity
    Public Sub New(ByVal item As EstimateEntity)

        Me.InitializeComponent()
        Estimate = item
        ' The action list is filled and its first entry selected before SetFields runs, so the
        ' entity's stored action then replaces that default.
        EstimateAction.AddActionTypes(Me.txtAction)
        Me.txtAction.SelectedIndex = 0
        SetFields()



    End Sub

    Protected Sub SetFields()

        Me.txtAmount.EditValue = Estimate.Amount
        txtEstimateName.Text = Estimate.Estimatename
        txtEstimateType.SelectedText = Estimate.Estimatetype
        txtAction.EditValue = Estimate.Action


    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        Estimate.Amount = CDec(Me.txtAmount.EditValue)

        Estimate.Estimatename = txtEstimateName.Text
        Estimate.Estimatetype = txtEstimateType.SelectedText
        Estimate.Action = txtAction.Text

        Estimate.Updatetimestamp = Date.Now
        Estimate.Updateuser = CurrentUser.GetCurrentUser.UserID
        ' Setting DialogResult closes the modal dialog, and the caller reads OK as the sign that
        ' the entity was changed.
        Me.DialogResult = DialogResult.OK

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
 
End Class
