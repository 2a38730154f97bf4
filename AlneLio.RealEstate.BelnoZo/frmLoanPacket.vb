' Edits a single loan packet and its loan documents, copying the packet's fields into the embedded
' editor control on load and back into the entity on save. Both constructors attach a removal
' tracker to the packet's document collection, so documents taken out of that collection are kept
' for deletion. Save puts dirty documents, tracked removals and the packet itself into one unit of
' work, calls the save callback, commits through the database helper and then empties the tracker.
' Menu handlers pass document actions to the editor control and packet actions to Save, Delete,
' Close or the new-entity callback.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Public Class frmLoanPacket
    Inherits frmDetail
#Region "Instance Variables"
    Private Packet As LoanpacketEntity
    ''' <summary>
    ''' Fills with documents removed from Packet.Loandocument once SetTrackers has run; Save queues
    ''' them for deletion and Clear empties it after a commit.
    ''' </summary>
    Private LoanTracker As New EntityCollection(Of LoandocumentEntity)
    ''' <summary>
    ''' Replaced by a fresh unit of work at the start of every Save, so nothing queued by an earlier
    ''' save carries over.
    ''' </summary>
    Private uow As New UnitOfWork2
#End Region

#Region "Constructors"
    Public Sub New()
        InitializeComponent()
        Packet = New LoanpacketEntity
        SetTrackers()
    End Sub

    Public Sub New(ByVal value As LoanpacketEntity)
        InitializeComponent()
        Packet = value
        ' Only an existing packet loads its fields; the parameterless constructor leaves the
        ' editor at its defaults.
        SetFields()
        SetTrackers()
    End Sub
#End Region

#Region "Utility"
    Private Sub Clear()
        LoanTracker.Clear()
    End Sub
    Private Sub SetTrackers()
        ' Removals are captured only from this point on, so this must run after Packet is
        ' assigned.
        Packet.Loandocument.RemovedEntitiesTracker = LoanTracker
    End Sub

    Protected Overrides Sub SetFields()
        ' A new packet has no stored data, so the builder is skipped.
        If Not Packet.IsNew Then
            Builder.LoanPacketBuilder.GetLoanPacketData(Packet)
        End If
        With UiLoanPacket1
            .DateCollected = Packet.Datecompleted
            .DateSubmitted = Packet.Datesubmitted
            .PurchaseAmount = Packet.Purchaseamount
            .PurchaseDate = Packet.Datepurchased
            .AppraisalAmount = Packet.Appraisalamount
            .AppraisalDate = Packet.Appraisaldate
            .DownPayment = Packet.Downpayment
            .Notes = Packet.Note
        End With
        ' Save later reads dirty and removed documents from this same collection.
        UiLoanPacket1.LoanDocuments = Packet.Loandocument
    End Sub
    Private Sub Save()
        Try
            uow = New UnitOfWork2
            ' Each dirty document is queued with refetch on, so saved values are reloaded after
            ' the commit.
            If Packet.Loandocument.DirtyEntities.Count > 0 Then
                For Each value As LoandocumentEntity In Packet.Loandocument
                    If value.IsDirty Then
                        uow.AddForSave(value, True)
                    End If
                Next

            End If

            ' An empty tracker queues no deletes.
            If LoanTracker.Count > 0 Then uow.AddCollectionForDelete(LoanTracker)

            ' Values are copied back before the IsDirty check, so that check sees the user's
            ' edits.
            With UiLoanPacket1
                Packet.Datecompleted = .DateCollected
                Packet.Datesubmitted = .DateSubmitted
                Packet.Purchaseamount = .PurchaseAmount
                Packet.Datepurchased = .PurchaseDate
                Packet.Appraisalamount = .AppraisalAmount
                Packet.Appraisaldate = .AppraisalDate
                Packet.Downpayment = .DownPayment
                Packet.Note = .Notes
            End With

            If Packet.IsDirty Then
                ' Queued with no restriction, refetch on and recursion on.
                uow.AddForSave(Packet, Nothing, True, True)
            End If


            ' The callback runs before the commit, so it sees the edited packet before it is
            ' stored.
            If Not SaveEntity_Click Is Nothing Then
                SaveEntity_Click(Packet)
            End If
            AlneLio.RealEstate.Data.Database.SaveUnitOfWork(uow)
            ' Runs only after a successful commit; if the commit throws, the tracked removals are
            ' kept and a later save queues them again.
            Clear()

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Loan Packet was not saved.")
        End Try

    End Sub

    Private Sub Delete()
        Dim Result As DialogResult = XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Loan Packet?", "Delete Confirm", MessageBoxButtons.YesNo)
        If Result = Windows.Forms.DialogResult.Yes Then

            Try

                ' The delete itself is left to the callback, and the form closes only if that call
                ' does not throw.
                DeleteEntity_Click(Packet)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub
#End Region


#Region "Event Handlers"
    '*************************************************
    '
    '   Document Menu
    '
    '*************************************************
    Private Sub itmDocumentDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocumentDelete.ItemClick
        UiLoanPacket1.DeleteDocument()
    End Sub

    Private Sub itmDocumentNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocumentNew.ItemClick
        UiLoanPacket1.NewDocument()
    End Sub

    Private Sub itmDocumentOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocumentOpen.ItemClick
        UiLoanPacket1.OpenDocument()
    End Sub

    Private Sub itmDocumentSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocumentSaveAs.ItemClick
        UiLoanPacket1.SaveAs()
    End Sub
    '*************************************************
    '
    '   Packet Menu
    '
    '*************************************************
    Private Sub itmPacketClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmPacketDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketDelete.ItemClick
        Delete()
    End Sub

    Private Sub itmPacketNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketNew.ItemClick
        NewEntity_Click(sender)
    End Sub

    Private Sub itmPacketSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketSave.ItemClick
        Save()
    End Sub
#End Region


End Class
