' Sets up a list form for rehab buyer scripts by handing the base form a new uiScriptList and an
' empty RehabBuyerScriptEntity collection.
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
Public Class frmRehabBuyerScriptList
    Public Sub New()
        ' The collection starts out empty. Its type argument, RehabBuyerScriptEntity, is what ties
        ' this form to rehab buyer scripts.
        MyBase.New(New uiScriptList(), New EntityCollection(Of RehabBuyerScriptEntity))
        InitializeComponent()
        GridLayoutName = "RehabBuyerScriptList"

    End Sub

End Class
