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
    ''' Instance initializers run before the constructor body, so every tracker already exists,
    ''' empty, when SetTrackers is called. Each form gets its own set, and none is shared between
    ''' windows.
    ''' </summary>
    Dim WithEvents ReminderTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ReminderEntity)
    Dim WithEvents ReminderContactTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ContactreminderEntity)
    Dim WithEvents NoteTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.NoteEntity)
    Dim WithEvents FileTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.FileEntity)
    Dim WithEvents CallTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.CalllogEntity)
    Dim WithEvents CriteriaTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyercriteriaEntity)
    Dim WithEvents ResidenceTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ResidenceEntity)
    Dim WithEvents EmploymentTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.EmploymentEntity)
    Dim WithEvents LoanTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.LoanpacketEntity)

    ''' <summary>
    ''' One unit of work is created per form instance, alongside the trackers, and lives as long as
    ''' the window.
    ''' </summary>
    Dim uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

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
