Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiBuyerCriteriaList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiBuyerCriteriaList))
        Me.colBeds = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaths = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalrooms = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLotsize = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSquarefeet = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGarage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFoundation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHeating = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCooling = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStyle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colExterior = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYearbuilt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytype = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBeds, Me.colBaths, Me.colTotalrooms, Me.colLotsize, Me.colSquarefeet, Me.colGarage, Me.colFoundation, Me.colHeating, Me.colCooling, Me.colStyle, Me.colExterior, Me.colYearbuilt, Me.colPropertytype})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colBeds
        '
        Me.colBeds.Caption = "Beds"
        Me.colBeds.FieldName = "Beds"
        Me.colBeds.Name = "colBeds"
        Me.colBeds.Visible = True
        Me.colBeds.VisibleIndex = 2
        Me.colBeds.Width = 113
        '
        'colBaths
        '
        Me.colBaths.Caption = "Baths"
        Me.colBaths.FieldName = "Baths"
        Me.colBaths.Name = "colBaths"
        Me.colBaths.Visible = True
        Me.colBaths.VisibleIndex = 3
        Me.colBaths.Width = 111
        '
        'colTotalrooms
        '
        Me.colTotalrooms.Caption = "Total Rooms"
        Me.colTotalrooms.FieldName = "Totalrooms"
        Me.colTotalrooms.Name = "colTotalrooms"
        Me.colTotalrooms.Visible = True
        Me.colTotalrooms.VisibleIndex = 4
        Me.colTotalrooms.Width = 124
        '
        'colLotsize
        '
        Me.colLotsize.Caption = "Lot Size"
        Me.colLotsize.FieldName = "Lotsize"
        Me.colLotsize.Name = "colLotsize"
        Me.colLotsize.Visible = True
        Me.colLotsize.VisibleIndex = 5
        Me.colLotsize.Width = 168
        '
        'colSquarefeet
        '
        Me.colSquarefeet.Caption = "Square Feet"
        Me.colSquarefeet.FieldName = "Squarefeet"
        Me.colSquarefeet.Name = "colSquarefeet"
        Me.colSquarefeet.Visible = True
        Me.colSquarefeet.VisibleIndex = 6
        Me.colSquarefeet.Width = 108
        '
        'colGarage
        '
        Me.colGarage.Caption = "Garage"
        Me.colGarage.FieldName = "Garage"
        Me.colGarage.Name = "colGarage"
        Me.colGarage.Visible = True
        Me.colGarage.VisibleIndex = 7
        Me.colGarage.Width = 160
        '
        'colFoundation
        '
        Me.colFoundation.Caption = "Foundation"
        Me.colFoundation.FieldName = "Foundation"
        Me.colFoundation.Name = "colFoundation"
        Me.colFoundation.Visible = True
        Me.colFoundation.VisibleIndex = 8
        Me.colFoundation.Width = 186
        '
        'colHeating
        '
        Me.colHeating.Caption = "Heating"
        Me.colHeating.FieldName = "Heating"
        Me.colHeating.Name = "colHeating"
        Me.colHeating.Visible = True
        Me.colHeating.VisibleIndex = 9
        Me.colHeating.Width = 191
        '
        'colCooling
        '
        Me.colCooling.Caption = "Cooling"
        Me.colCooling.FieldName = "Cooling"
        Me.colCooling.Name = "colCooling"
        Me.colCooling.Visible = True
        Me.colCooling.VisibleIndex = 10
        Me.colCooling.Width = 188
        '
        'colStyle
        '
        Me.colStyle.Caption = "Style"
        Me.colStyle.FieldName = "Style"
        Me.colStyle.Name = "colStyle"
        Me.colStyle.Visible = True
        Me.colStyle.VisibleIndex = 1
        Me.colStyle.Width = 177
        '
        'colExterior
        '
        Me.colExterior.Caption = "Exterior"
        Me.colExterior.FieldName = "Exterior"
        Me.colExterior.Name = "colExterior"
        Me.colExterior.Visible = True
        Me.colExterior.VisibleIndex = 11
        Me.colExterior.Width = 176
        '
        'colYearbuilt
        '
        Me.colYearbuilt.Caption = "Year Built"
        Me.colYearbuilt.FieldName = "Yearbuilt"
        Me.colYearbuilt.Name = "colYearbuilt"
        Me.colYearbuilt.Visible = True
        Me.colYearbuilt.VisibleIndex = 12
        Me.colYearbuilt.Width = 108
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 0
        Me.colPropertytype.Width = 184
        '
        'uiBuyerCriteriaList
        '
        Me.Name = "uiBuyerCriteriaList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colBeds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaths As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLotsize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSquarefeet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGarage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFoundation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeating As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCooling As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStyle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExterior As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYearbuilt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytype As DevExpress.XtraGrid.Columns.GridColumn

End Class
