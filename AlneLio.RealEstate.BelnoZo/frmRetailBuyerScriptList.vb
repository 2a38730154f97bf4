' Sets up a list form for retail buyer scripts by handing the base form a new uiScriptList and an
' empty RetailBuyerScriptEntity collection.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class frmRetailBuyerScriptList

    Public Sub New()
        MyBase.New(New uiScriptList(), New EntityCollection(Of RetailBuyerScriptEntity))
        InitializeComponent()
        ' This is set after InitializeComponent, so this layout name wins over anything the
        ' designer code set earlier.
        GridLayoutName = "RetailBuyerScriptList"
    End Sub
End Class
