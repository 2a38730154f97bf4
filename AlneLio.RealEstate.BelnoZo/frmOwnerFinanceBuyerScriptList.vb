' Sets up a list form for owner finance buyer scripts by handing the base form a new uiScriptList
' and an empty OwnerFinanceBuyerScriptEntity collection.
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
Public Class frmOwnerFinanceBuyerScriptList
    Public Sub New()
        ' MyBase.New must be the first statement, so the uiScriptList and collection reach the
        ' base class before InitializeComponent runs.
        MyBase.New(New uiScriptList(), New EntityCollection(Of OwnerFinanceBuyerScriptEntity))
        InitializeComponent()
        GridLayoutName = "OwnerFinanceScriptList"

    End Sub

End Class
