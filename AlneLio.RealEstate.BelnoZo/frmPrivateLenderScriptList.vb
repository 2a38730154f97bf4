' Sets up a list form for private lender scripts by handing the base form a new uiScriptList and
' an empty PrivateLenderScriptEntity collection.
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
Public Class frmPrivateLenderScriptList
    Public Sub New()
        MyBase.New(New uiScriptList(), New EntityCollection(Of PrivateLenderScriptEntity))
        InitializeComponent()
        ' This is assigned last, after InitializeComponent, so no designer-assigned value can
        ' replace this layout name.
        GridLayoutName = "PrivateLenderScriptList"
    End Sub
End Class
