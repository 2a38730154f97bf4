' Shows foreclosure property leads in a grid, loaded when the dialog is built, and lets the user
' pick rows plus a label, status and knocking date. Callers read those choices through the public
' properties. If loading throws, the error is shown and a flag makes OnLoad close the dialog.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.Builder.PropertyLeadBuilder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class dlgDoorKnockerPropertySelection

    Public Sub New()
        InitializeComponent()
        DoorknockerStatus.SetStatus(SchedulerStorage1)
        DoorknockerStatus.SetLabel(SchedulerStorage1)
        ' Goes through the KnockingDate setter, so the date editor starts at the current moment.
        KnockingDate = Date.Now
        Try
            Entities = GetPropertyLeads(Data.Builder.PropertyModuleTypes.Modules.ForeclosureProperty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
            ' Read by OnLoad once the form exists.
            loadFailed = True
        End Try

    End Sub

    Private loadFailed As Boolean

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' The form cannot close itself while it is being constructed, so a failed load closes it here.
        If loadFailed Then Me.Close()
    End Sub


    Public ReadOnly Property SelectedProperties() As EntityCollection(Of PropertyleadEntity)
        Get
            ' Callers get Nothing, not an empty collection, when no row is selected.
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            Dim Properties As New EntityCollection(Of PropertyleadEntity)
            For i = 0 To GridView1.SelectedRowsCount - 1
                ' The grid's selected-row handles are mapped back to their lead entities, so
                ' selecting two rows yields two leads.
                Properties.Add(GridView1.GetRow(GridView1.GetSelectedRows()(i)))
            Next
            Return Properties

        End Get
    End Property
    Public Property Label() As Integer
        Get
            ' A zero-based index into the combo rather than the label text.
            Return txtLabel.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            txtLabel.SelectedIndex = value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return txtStatus.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            txtStatus.SelectedIndex = value
        End Set
    End Property

    Public Property KnockingDate() As Date
        Get
            Return CDate(txtKnockingDate.EditValue)
        End Get
        Set(ByVal value As Date)
            txtKnockingDate.EditValue = value
        End Set
    End Property
End Class
