''' <summary>
''' Hosts the application as an MDI parent. On load it prepares the SQL Server database, checks
''' module activation, signs in a user, sets the software brand and then shows the main form as an
''' MDI child. A failed check or an exception during that start-up closes the container. The main
''' form's Close_Click event closes the container, and before it closes each open contact-list child
''' saves its layout.
''' </summary>
Public Class frmContainer


    ''' <summary>
    ''' Declared WithEvents so its Close_Click event can be handled here.
    ''' </summary>
    Private WithEvents frmMain As New frmMain

    Public Sub New()
        Call InitializeComponent()
    End Sub

    Private Sub frmMain_Close_Click(ByVal sender As Object) Handles frmMain.Close_Click
        Me.Close()
    End Sub

    Private Sub frmContainer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim intI As Integer
        Dim frmChild As AlneLio.RealEstate.BelnoZo.frmContactList

        ' Walks MdiChildren by index, so with no open children the loop body never runs.
        For intI = 0 To Me.MdiChildren.Length - 1
            If True = TypeOf (Me.MdiChildren(intI)) Is AlneLio.RealEstate.BelnoZo.frmContactList Then
                frmChild = DirectCast(Me.MdiChildren(intI), AlneLio.RealEstate.BelnoZo.frmContactList)

                frmChild.SaveLayout()
            End If
        Next

        intI = 0
        frmChild = Nothing

    End Sub


    Private Sub frmContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These four objects are created before the Try, so an exception thrown while building
        ' them escapes the handler below.
        Dim objApplicationSetting As AlneLio.RealEstate.BelnoZo.ApplicationSetting = New AlneLio.RealEstate.BelnoZo.ApplicationSetting()
        Dim objDatabase As Database = New Database(Database.DatabaseType.SqlClient)
        Dim objCurrentUser As AlneLio.RealEstate.BelnoZo.CurrentUser = AlneLio.RealEstate.BelnoZo.CurrentUser.GetCurrentUser()
        Dim objSoftware As RealEstate.BelnoZo.Software = RealEstate.BelnoZo.Software.GetSoftwareVersion()

        Try
            ' Set the connection type
            Database.ConnectionType = Database.DatabaseType.SqlClient

            ' Run the database check
            If False = objDatabase.SetupDatabase() Then
                ' Closing here means the main form is never shown, and Exit Sub skips the
                ' remaining steps.
                Me.Close()
                Exit Sub
            End If

            ' Check to see if the Software is Activated
            If False = objApplicationSetting.CheckActivationStatus(Company.EntityClasses.ModuleEntity.ModuleTypes.JalraTra2) Then
                Me.Close()
                Exit Sub
            End If

            ' Log in the user automatically
            objCurrentUser.LogIn("Admin", "RealEstateSystem")

            ' Set active software Module
            objSoftware.SoftwareBrand = RealEstate.BelnoZo.Software.SoftwareVersion.TigerProfessional

            ' Show the main screen
            Me.frmMain.MdiParent = Me
            Me.frmMain.Show()

        Catch ex As Exception
            ' Shows the full exception text, including the stack trace, before closing.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Error")
            Me.Close()
        End Try


    End Sub
End Class
