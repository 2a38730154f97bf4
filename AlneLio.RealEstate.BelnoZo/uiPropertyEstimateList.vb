' A UI class that lists the estimates of one property lead in a grid and a chart, opens a single
' estimate for editing, and creates repair or cost estimates for the lead from templates chosen
' for its area. Callers set PropertyLead before calling either add routine, because both read the
' lead's area. Template amounts are turned into property amounts by EstimateAction, based on the
' area for per-day-on-market templates and on the lead otherwise. The total is the grid's Amount
' summary, and it is reported through TotalAmount_Changed whenever an Amount cell changes.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Linq
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses


Public Class uiPropertyEstimateList

#Region "Class Member Declarations"

  Private _Propertylead As PropertyleadEntity
#End Region

  Public Event TotalAmount_Changed(ByVal amount As Decimal)


  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Columns are stretched to share the view's width instead of keeping fixed widths.
    GridView1.OptionsView.ColumnAutoWidth = True
    'Add any initialization after the InitializeComponent() call.

  End Sub

  Public Property Estimates() As IEntityCollection2
    Get
      Return Me.Entities
    End Get
    Set(ByVal value As IEntityCollection2)
      Entities = value
      ' The chart is bound to the same collection as the grid, so both show the same entities;
      ' assigning Entities directly would leave the chart on the old collection.
      ChartControl1.DataSource = Entities
    End Set
  End Property

  Public Property PropertyLead() As PropertyleadEntity
    Get
      Return _Propertylead
    End Get
    Set(ByVal value As PropertyleadEntity)
      _Propertylead = value
    End Set
  End Property

  Public ReadOnly Property TotalAmount() As Decimal
    Get
      ' The value comes from the Amount column's summary, so it follows whatever summary the grid
      ' computes over the rows it shows.
      Return colAmount.SummaryItem.SummaryValue
    End Get
  End Property

  ''' <summary>
  ''' The estimate is added back only when the dialog returns OK, and the chart is invalidated so it
  ''' redraws with the edited values; the dialog is disposed in either case.
  ''' </summary>
  Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

    Dim dlg As New dlgPropertyEstimate(CType(value, EstimateEntity))
    If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
      AddEntity(value)
      ChartControl1.Invalidate()
    End If
    dlg.Dispose()
    dlg = Nothing

  End Sub

  ''' <summary>
  ''' Both add routines call this first because they read PropertyLead.Area_; after the message it
  ''' returns False and nothing is added.
  ''' </summary>
  Private Function CheckArea() As Boolean

    If PropertyLead.Area_ Is Nothing Then
      DevExpress.XtraEditors.XtraMessageBox.Show("Please select an area before continuing", "Area Not Selected")
      Return False
    End If

    Return True

  End Function


  Public Sub AddRepairEstimates()

    If Not CheckArea() Then Exit Sub

    Using dlg As New dlgAreaEstimateSelection

    dlg.AreaRepairEstimates = PropertyLead.Area_
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

      Dim estimates As IEntityCollection2 = dlg.SelectedEstimates

      ' An empty selection returns early; leaving inside the Using block still disposes the
      ' dialog.
      If estimates.Count = 0 Then Exit Sub

      Dim entity As EstimateEntity
      Dim repairEstimate As PropertyrepairestimateEntity

      For Each entity In estimates
        repairEstimate = New PropertyrepairestimateEntity
        ' Per-day-on-market templates are calculated from the area, which holds the days-on-market
        ' figure, while every other action uses counts on the lead.
        If entity.Action = EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerDayonMarket) Then
          repairEstimate.Amount = EstimateAction.CalculateEstimateAction(PropertyLead.Area_, entity.Action, entity.Amount)
        Else
          repairEstimate.Amount = EstimateAction.CalculateEstimateAction(PropertyLead, entity.Action, entity.Amount)
        End If

        repairEstimate.Estimatename = entity.Estimatename
        repairEstimate.Estimatetype = entity.Estimatetype

        ' Both the create and update user are set to the current user, and the timestamp uses
        ' local time.
        repairEstimate.Createuser = CurrentUser.GetCurrentUser().UserID
        repairEstimate.Updateuser = CurrentUser.GetCurrentUser().UserID
        repairEstimate.Updatetimestamp = DateTime.Now

        AddEntity(repairEstimate)

      Next

      estimates = Nothing
      entity = Nothing
      repairEstimate = Nothing

    End If
    End Using

  End Sub

  ''' <summary>
  ''' Follows the same steps as AddRepairEstimates, except the dialog receives the area's cost
  ''' estimates and each result is a PropertycostestimateEntity.
  ''' </summary>
  Public Sub AddCostEstimates()

    If Not CheckArea() Then Exit Sub

    Using dlg As New dlgAreaEstimateSelection

    dlg.AreaCostEstimates = PropertyLead.Area_
    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

      Dim estimates As IEntityCollection2 = dlg.SelectedEstimates

      If estimates.Count = 0 Then Exit Sub

      Dim entity As EstimateEntity
      Dim costEstimate As PropertycostestimateEntity

      For Each entity In estimates
        costEstimate = New PropertycostestimateEntity
        If entity.Action = EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerDayonMarket) Then
          costEstimate.Amount = EstimateAction.CalculateEstimateAction(PropertyLead.Area_, entity.Action, entity.Amount)
        Else
          costEstimate.Amount = EstimateAction.CalculateEstimateAction(PropertyLead, entity.Action, entity.Amount)
        End If

        costEstimate.Estimatename = entity.Estimatename
        costEstimate.Estimatetype = entity.Estimatetype

        costEstimate.Createuser = CurrentUser.GetCurrentUser().UserID
        costEstimate.Updateuser = CurrentUser.GetCurrentUser().UserID
        costEstimate.Updatetimestamp = DateTime.Now

        AddEntity(costEstimate)

      Next

      estimates = Nothing
      entity = Nothing
      costEstimate = Nothing

    End If
    End Using


  End Sub

  ''' <summary>
  ''' Scales a template amount by the lead's matching count; for example, 50 per window with 12
  ''' windows gives 600, and an unrecognised action gives 0.
  ''' </summary>
  Private Function AddFields(ByVal estimate As EstimateEntity) As Decimal

    Select Case estimate.Action
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.Standard)
        Return estimate.Amount
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerGarageDoor)
        Return (estimate.Amount * PropertyLead.Garagedoorqty)
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerSquareFeet)
        Return (estimate.Amount * PropertyLead.Squarefeet)
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerWindow)
        Return (estimate.Amount * PropertyLead.Windowqty)
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerBath)
        Return (estimate.Amount * PropertyLead.Baths)
      Case EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.PerDayonMarket)
        Return (estimate.Amount * PropertyLead.Area_.Daysonmarket)
      Case Else
        Return 0
    End Select

  End Function

  Private Sub uiPropertyEstimateList_CellValue_Changed(ByVal item As DevExpress.XtraGrid.Columns.GridColumn) Handles Me.CellValue_Changed

    ' The match is on the caption text, so renaming the Amount column's caption stops the event
    ' from being raised.
    If item.Caption = "Amount" Then
      RaiseEvent TotalAmount_Changed(item.SummaryItem.SummaryValue)
    End If
  End Sub
End Class
