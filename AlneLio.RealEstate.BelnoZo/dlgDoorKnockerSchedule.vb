' An edit dialog for one door-knocker schedule entity. The constructor loads the entity into the
' editors, and the four properties read and write those editors directly. OK copies the editor
' values back onto the same entity instance. Cancel leaves the entity untouched.
Imports DevExpress.XtraScheduler
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class dlgDoorKnockerSchedule

    Private ScheduleContactItem As DoorknockerscheduleEntity


#Region " Windows Form Designer generated code "

    Public Sub New(ByVal item As DoorknockerscheduleEntity)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DoorknockerStatus.SetLabel(SchedulerStorage1)
        DoorknockerStatus.SetStatus(SchedulerStorage1)

        ScheduleContactItem = item
        ' The properties write straight to controls, so these assignments must come after
        ' InitializeComponent has created them.
        Address = ScheduleContactItem.Address_
        Label = ScheduleContactItem.Label
        Status = ScheduleContactItem.Status
        ScheduleDate = ScheduleContactItem.Scheduledate
    End Sub

#End Region

    Public Property Address() As String
        Get
            Return txtProperty.Text
        End Get
        Set(ByVal Value As String)
            txtProperty.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is the combo's SelectedIndex, so the stored integer must follow the list's item
    ''' order, and -1 means nothing is selected.
    ''' </summary>
    Public Property Label() As Integer
        Get
            Return txtLabel.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            txtLabel.SelectedIndex = Value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return txtStatus.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            txtStatus.SelectedIndex = Value
        End Set
    End Property

    Public Property ScheduleDate() As Date
        Get
            ' EditValue is untyped, so it is converted with CDate on every read.
            Return CDate(txtScheduleDate.EditValue)
        End Get
        Set(ByVal Value As Date)
            txtScheduleDate.EditValue = Value
        End Set
    End Property


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ScheduleContactItem.Address_ = Address
        ScheduleContactItem.Label = Label
        ScheduleContactItem.Status = Status
        ScheduleContactItem.Scheduledate = ScheduleDate

        ' The entity was already changed in place above; setting DialogResult closes a modal
        ' dialog and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
