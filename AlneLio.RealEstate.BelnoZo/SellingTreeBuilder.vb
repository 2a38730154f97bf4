Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The selling layout: the property being sold, the buyer and the buyer's offer under four roots.
''' A buyer offer keeps the offer fields in the same order as a purchase offer, so the purchase
''' offer placeholders serve both.
''' </summary>
Public Class SellingTreeBuilder
    Inherits TreeBuilder

    Private PropertyFields As New PropertyLeadMergeFields
    Private BuyerFields As New BuyerMergeFields
    Private OfferFields As New PurchaseOffersMergeFields
    Public Sub New(ByVal TreeView As TreeList)
        MyBase.New(TreeView)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Property Fields"}, -1)
        Dim SubNode As TreeListNode
        For Each Me.item In PropertyFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Buyer Fields"}, -1)
        For Each Me.item In BuyerFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Offer Fields"}, -1)
        For Each Me.item In OfferFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next

    End Sub
End Class
