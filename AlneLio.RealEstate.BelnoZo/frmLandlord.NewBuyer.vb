Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Imports AlneLio.RealEstate.Business
Imports AlneLio.RealEstate.Business.Products

Partial Public Class frmLandlord
    Inherits frmDetail

    ''' <summary>
    ''' Order matters here: the controls must exist before anything touches them, and Buyer is set
    ''' before SetLayouts and SetTrackers so both see the new, empty buyer entity rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Buyer = New Data.EntityClasses.BuyerEntity

        SetLayouts()

        ' Runs last, after the layouts and the buyer are in place; every window starts from an
        ' unsaved buyer, never a loaded one.
        SetTrackers()

    End Sub

End Class
