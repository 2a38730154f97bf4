' Presents one repair record as a form whose properties each read or write a single editor
' control, so callers load and save a repair through these properties. The constructor prepares
' the scheduler storage through RepairStatus before the form is used. The layout can be
' customized, saved and restored under one fixed key, and the total amount is recomputed whenever
' the labor or material amount changes.
Imports DevExpress.XtraScheduler
Imports AlneLio.RealEstate.Data

Public Class uiRepairDetail

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent so that SchedulerStorage1 already exists when
        ' RepairStatus sets its labels, statuses and mappings.
        RepairStatus.SetLabel(SchedulerStorage1)
        RepairStatus.SetStatus(SchedulerStorage1)
        RepairStatus.SetMapping(SchedulerStorage1)

    End Sub

    Public Property RepairName() As String
        Get
            Return txtRepairName.Text
        End Get
        Set(ByVal value As String)
            txtRepairName.Text = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            ' The status is the position in the list, not the item text, so reordering the list
            ' items changes what stored values mean.
            Return txtStatus.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            txtStatus.SelectedIndex = value
        End Set
    End Property

    Public Property StartDate() As DateTime
        Get
            Return txtStartDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            ' DateTime.MinValue counts as no date, so the editor keeps its previous value instead
            ' of showing that date.
            If value.Equals(DateTime.MinValue) = False Then
                txtStartDate.EditValue = value
            End If
        End Set
    End Property

    Public Property EndDate() As DateTime
        Get
            Return txtEndDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            If value.Equals(DateTime.MinValue) = False Then
                txtEndDate.EditValue = value
            End If
        End Set
    End Property

    Public Property RepairType() As Integer
        Get
            Return txtRepairType.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            txtRepairType.SelectedIndex = value
        End Set
    End Property

    Public Property InspectionDate() As DateTime
        Get
            Return txtInspectionDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            If value.Equals(DateTime.MinValue) = False Then
                txtInspectionDate.EditValue = value
            End If
        End Set
    End Property

    Public Property LaborAmount() As Decimal
        Get
            Return txtLaborAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtLaborAmount.EditValue = value
        End Set
    End Property

    Public Property MaterialAmount() As Decimal
        Get
            Return txtMaterialAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMaterialAmount.EditValue = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return txtDescription.NoteText
        End Get
        Set(ByVal value As String)
            txtDescription.NoteText = value
        End Set
    End Property

    Public Property Storage() As SchedulerStorage
        Get
            Return SchedulerStorage1
        End Get
        Set(ByVal value As SchedulerStorage)
            ' The RepairStatus setup from the constructor was applied to the previous storage, and
            ' assigning a new one here does not run it again.
            SchedulerStorage1 = value
        End Set
    End Property

    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' SaveLayout and RestoreLayout both use this key, so a saved layout is found again only while
    ''' the key stays the same.
    ''' </summary>
    Private Const LayoutName As String = "RepairDetailLayout"
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    Private Sub txtMaterialAmount_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaterialAmount.EditValueChanged
        Call AddTotal()
    End Sub


    Private Sub txtLaborAmount_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLaborAmount.EditValueChanged
        Call AddTotal()
    End Sub

    Private Sub AddTotal()
        ' For example, material 120.50 and labor 79.50 give 200.00, and either change handler
        ' updates the total.
        txtTotalAmount.EditValue = CDec(txtMaterialAmount.EditValue) + CDec(txtLaborAmount.EditValue)
    End Sub

End Class
