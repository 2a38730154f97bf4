' Shows a list of estimates in a dialog so the caller can read back the chosen entity or entities
' afterwards. Every property and method forwards to the embedded UiEstimateList1 control, so the
' caller assigns Estimates before showing the dialog and reads SelectedEstimate or
' SelectedEstimates after it closes.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class dlgEstimateSelection

#Region "Constructor"

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

    Public ReadOnly Property SelectedEstimate() As IEntity2
        Get
            Return UiEstimateList1.SelectedEstimate
        End Get
    End Property

    Public ReadOnly Property SelectedEstimates() As IEntityCollection2
        Get
            Return UiEstimateList1.SelectedEstimates
        End Get
    End Property

    Public Property Estimates() As IEntityCollection2
        Get
            Return UiEstimateList1.Estimates
        End Get

        Set(ByVal value As IEntityCollection2)
            UiEstimateList1.Estimates = value

        End Set
    End Property

    Sub DeleteEstimates()
        UiEstimateList1.DeleteEstimates()
    End Sub

    Sub SaveAll()
        UiEstimateList1.SaveAll()
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        ' When shown with ShowDialog, closing without setting DialogResult returns Cancel, so
        ' callers can tell it apart from a selection.
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' On a modal form, setting DialogResult closes the dialog and makes ShowDialog return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
