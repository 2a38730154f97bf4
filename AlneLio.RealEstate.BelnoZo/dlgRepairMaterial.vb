Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Edits the quantity, cost, delivery and invoice of one material on a repair. The material name
''' is shown only; the material itself is edited in frmMaterial.
''' </summary>
Public Class dlgRepairMaterial
    Dim RepairMaterial As RepairmaterialEntity

    Public Sub New(ByVal value As RepairmaterialEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RepairMaterial = value
        txtMaterialName.Properties.ReadOnly = True
        SetFields()
    End Sub

    Protected Sub SetFields()
        With RepairMaterial
            txtMaterialName.Text = .MaterialName
            txtQuantity.EditValue = .Quantity
            txtMaterialCost.EditValue = .Materialcost
            If Not .Deliverydate.Equals(Date.MinValue) Then txtDeliveryDate.EditValue = .Deliverydate
            txtInvoiceNumber.Text = .Invoicenumber
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With RepairMaterial
            .Quantity = CDec(txtQuantity.EditValue)
            ' The cost is stored as text; an empty editor stores "0".
            .Materialcost = CDec(txtMaterialCost.EditValue).ToString
            .Deliverydate = txtDeliveryDate.EditValue
            .Invoicenumber = txtInvoiceNumber.Text
            .Updatetimestamp = Date.Now
            .Updateuser = CurrentUser.GetCurrentUser.UserID
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
