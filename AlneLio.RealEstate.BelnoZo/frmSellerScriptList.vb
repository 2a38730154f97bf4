' Builds the seller-script version of the shared script list form by handing the base form a fresh
' list control and an empty collection of seller script entities.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.ClientConnectionManager
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.LinqMetaData

Partial Public Class frmSellerScriptList
    Inherits frmBaseScriptList
    Public Sub New()
        ' The entity type of this empty collection is the only difference between this base call
        ' and the work-equity form's.
        MyBase.New(New uiScriptList(), New EntityCollection(Of SellerScriptEntity)())
        InitializeComponent()
        ' Set after InitializeComponent, so it comes after the designer setup; it is distinct from
        ' "WorkEquityScriptList", which keeps the two forms' layout names apart.
        Me.GridLayoutName = "SellerScriptList"
    End Sub

End Class
