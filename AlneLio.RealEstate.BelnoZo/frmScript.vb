' Hosts one script entity in a detail form and routes ribbon commands to a helper chosen for that
' script's type. At construction, the entity's runtime type picks one helper class. That helper
' receives the entity and UiScript1's layout control, and from then on it handles field saving,
' refreshing, deletion and layout storage through the IScript reference. The form itself saves or
' deletes the entity through Database. Where the host has set the inherited callback delegates,
' the form hands creation, notification and closing over to them.
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class frmScript
    Inherits frmDetail
    ''' <summary>
    ''' The entity shown by the form, set once in the constructor and passed to the helper, the
    ''' detail dialog and the Database calls.
    ''' </summary>
    Private Script As ScriptEntity
    ''' <summary>
    ''' Type-specific helper chosen by SelectScriptItem; the save, refresh, delete and layout
    ''' actions all go through it.
    ''' </summary>
    Private ScriptFields As IScript
    Public Sub New(ByVal item As AlneLio.RealEstate.Data.EntityClasses.ScriptEntity)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Script = item
        ' InitializeComponent must run first, because the helper is given UiScript1's layout
        ' control and the ribbon group caption is set here.
        SelectScriptItem()
        


    End Sub

    Private Sub SelectScriptItem()

        ' Select Case True runs the first Case whose TypeOf test succeeds; with no match,
        ' ScriptFields stays Nothing and the ribbon caption keeps its designer text.
        Select Case True
            Case TypeOf Script Is SellerScriptEntity
                ScriptFields = New SellerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Seller"
            Case TypeOf Script Is WorkEquityScriptEntity
                ScriptFields = New WorkEquityBuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Work Equity Buyer"
            Case TypeOf Script Is RehabBuyerScriptEntity
                ScriptFields = New RehabBuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Rehab Buyer"
            Case TypeOf Script Is RetailBuyerScriptEntity
                ScriptFields = New RetailBuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Retail Buyer"
            Case TypeOf Script Is LandlordBuyerScriptEntity
                ScriptFields = New LandlordBuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Landlord Buyer"
            Case TypeOf Script Is OwnerFinanceBuyerScriptEntity
                ScriptFields = New OwnerFinanceBuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Owner Finance Buyer"
            Case TypeOf Script Is HardMoneyScriptEntity
                ScriptFields = New HardmoneyScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Hardmoney Lender"
            Case TypeOf Script Is NoteBuyerScriptEntity
                ScriptFields = New NotebuyerScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Note Buyer"
            Case TypeOf Script Is PrivateLenderScriptEntity
                ScriptFields = New PrivatelenderScript(Script, Me.UiScript1.LayoutControl1)
                RibbonPageGroup1.Text = "Private Lender"
        End Select

    End Sub

    Protected Overridable Sub Save()
        Try
            ' Errors from the helper's save are caught here and shown with the full exception text
            ' instead of leaving the ribbon event.
            ScriptFields.Save()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Save Error")
        End Try
    End Sub


    

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' A host-supplied handler takes over creating the new item; otherwise the factory builds a
        ' new script from the current one, which opens in a separate form.
        If Not (NewEntity_Click Is Nothing) Then
            NewEntity_Click(Me)

        Else
            Dim newscript As ScriptEntity = ScriptFactory.GetNewScript(Script)

            ' A Nothing result from the factory ends the handler without opening a form.
            If newscript Is Nothing Then Exit Sub
            Dim frm As New frmScript(newscript)
            frm.Text = "Script"

            frm.Show()
        End If

    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick

        ScriptFields.RefreshScript()


    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Protected Overridable Sub FormClose()
        ' Without a Close_Click delegate the form closes itself; with one, the host decides what
        ' closing does.
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click(Me)
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Script?", "Delete Confirm", _
                              MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Try
                ' The helper clears its own data first, then the host callback sees the entity
                ' before Database deletes it, and the form closes only after all three succeed; an
                ' exception skips the remaining steps and is shown.
                ScriptFields.DeleteScript()

                If Not (DeleteEntity_Click Is Nothing) Then
                    DeleteEntity_Click(Script)
                End If

                Database.DeleteEntity(Script)

                FormClose()

            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try

        End If

    End Sub

    Private Sub itmLayoutDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLayoutDetails.ItemClick
        ShowScriptDetails()
    End Sub

    Private Sub ShowScriptDetails()
        ' Using disposes the modal dialog once it returns; the dialog is given the same entity
        ' reference the form holds.
        Using dialog As New dlgScriptDetail(Script)
            dialog.ShowDialog()
        End Using


    End Sub

    Private Sub itmLayoutRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLayoutRefresh.ItemClick
        ScriptFields.RestoreLayout()
    End Sub

    Private Sub itmLayoutSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLayoutSave.ItemClick
        ' An unnamed script gets the details dialog first so a name can be entered; saving still
        ' goes ahead if the name stays empty.
        If Script.Scriptname = "" Then
            ShowScriptDetails()
        End If
        Try
            ' The entity is stored before the helper saves its layout, and the host is notified
            ' only after both succeed.
            Database.SaveEntity(Script)

            ScriptFields.SaveLayout()
            If Not (SaveEntity_Click Is Nothing) Then
                SaveEntity_Click(Script)
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Save Error")
        End Try

    End Sub

    Private Sub frmScript_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new script opens the customization form so fields can be arranged; an existing one
        ' restores its layout through the helper.
        If Script.IsNew Then
            UiScript1.ShowCustomizationForm()
        Else
            ScriptFields.RestoreLayout()
        End If


    End Sub


    


    Private Sub itmCustomForm_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomForm.ItemClick
        UiScript1.ShowCustomizationForm()
    End Sub


End Class
