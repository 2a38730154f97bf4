Imports System.Net.Mail
Imports Microsoft.VisualBasic.CompilerServices
Imports AlneLio.Company
Imports AlneLio.Company.Business
Imports System.IO
Imports AlneLio.Company.DateFunctions
Imports AlneLio.RealEstate.Business
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific

Partial Public Class frmPropertyLead
    Inherits frmDetail

#Region " Declarations "

    'entity variables
    Private PropertyLead As PropertyleadEntity

    'the uow for tracking related entities
    Private uow As New UnitOfWork2()
    ' to keep track of comparable objects
    Private PropertyComparableTracker As New EntityCollection(Of PropertycomparableEntity)
    ''' <summary>
    ''' This tracks the comparable properties themselves, while PropertyComparableTracker above
    ''' tracks the lead's links to them.
    ''' </summary>
    Private ComparableTracker As New EntityCollection(Of ComparablepropertyEntity)
    ' to keep track of propertyowners  objects
    Private PropertyOwnerTracker As New EntityCollection(Of PropertyownerEntity)
    ''' <summary>
    ''' Sellers are tracked apart from the owner links in PropertyOwnerTracker.
    ''' </summary>
    Private SellerTracker As New EntityCollection(Of SellerEntity)
    ' to keep track of note objects
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    ' to keep track of file objects
    Private FileTracker As New EntityCollection(Of FileEntity)
    ' to keep track of lien objects
    Private LienTracker As New EntityCollection(Of LienEntity)
    ' to keep track of picture objects
    Private PictureTracker As New EntityCollection(Of PropertypictureEntity)
    ' to keep track of estimates
    Private OfferTracker As New EntityCollection(Of PurchaseofferEntity)
    ''' <summary>
    ''' Cost and repair estimates each get their own tracker, separate from offers.
    ''' </summary>
    Private CostEstimateTracker As New EntityCollection(Of PropertycostestimateEntity)
    Private RepairEstimateTracker As New EntityCollection(Of PropertyrepairestimateEntity)
    ''' <summary>
    ''' This tracks reminders for the lead, which are shown in UiSchedule1.
    ''' </summary>
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)

#End Region

    ''' <summary>
    ''' Starts a new, unsaved lead. SetFields is called so the controls are bound to the new
    ''' lead.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The field is filled before SetLayout runs, so PropertyLead is never Nothing on this
        ' path.
        PropertyLead = New PropertyleadEntity()
        SetLayout()
        SetFields()
    End Sub

    ''' <summary>
    ''' Opens a lead the caller already has. The form works on the passed object itself.
    ''' </summary>
    Public Sub New(ByVal value As PropertyleadEntity)
        InitializeComponent()
        ' Controls exist only after InitializeComponent, so the entity is stored and shown after
        ' it.
        PropertyLead = value
        SetLayout()
        SetFields()
    End Sub
End Class
