' Shows the chosen lender's company name in a button edit and lets the user pick another lender
' from a selection dialog. A button click opens the dialog, and its Item_Selected event sets Bank,
' which refreshes the text. The dialog is disposed together with this control.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Public Class uiLenderTextButton
    Inherits DevExpress.XtraEditors.XtraUserControl
    Dim Lenders As New EntityCollection(Of LenderEntity)
    Dim SelectedBank As LenderEntity
    ''' <summary>
    ''' Created once with the control and reused on every button click; WithEvents routes its
    ''' Item_Selected event here.
    ''' </summary>
    Private WithEvents dlg As New dlgLenderSelectionList
    Public Sub New()
        MyBase.New()

        ' This call is required by the Control Designer.
        InitializeComponent()

    End Sub
    Property Bank As LenderEntity

        Get
            Return SelectedBank
        End Get

        Set(ByVal value As LenderEntity)
            SelectedBank = value
            ' A null bank clears the text instead of leaving the previous name showing.
            Me.txtLender.Text = If(value Is Nothing, "", value.Companyname)
        End Set
    End Property
    Private Sub txtPropertyType_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtLender.ButtonClick
        ' Runs modally; the chosen lender comes back through dlg_Item_Selected, not through this
        ' call.
        dlg.ShowDialog()
    End Sub
    Private Sub dlg_Item_Selected(ByVal Item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles dlg.Item_Selected
        Bank = Item
    End Sub
    Private Sub uiLenderTextButton_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If dlg IsNot Nothing Then
            dlg.Dispose()
            ' Clearing the field stops a second Disposed pass from disposing the dialog again.
            dlg = Nothing
        End If
    End Sub
End Class
