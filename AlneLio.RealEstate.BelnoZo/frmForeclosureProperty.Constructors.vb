Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraReports.UI
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Common
Imports AlneLio.RealEstate.Reports
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.SortClauseFunctions

Partial Public Class frmForeclosureProperty
    Inherits frmDetail

#Region " Programmer Defined Variables "
#End Region

#Region " Windows Form Designer generated code "
#End Region

#Region "Class Variables"
    ''' <summary>
    ''' Each form instance gets its own unit of work, created together with the form.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Both constructors assign this before SetLayout runs. The parameterless one never leaves it
    ''' Nothing; the other holds whatever the caller passed.
    ''' </summary>
    Private PropertyLead As PropertyleadEntity
    Private BindingSource As BindingSource

    ''' <summary>
    ''' These tracker collections are created by field initializers, which run before either
    ''' constructor body. They already exist when SetTracker is called.
    ''' </summary>
    Private PropertyComparableTracker As New EntityCollection(Of PropertycomparableEntity)
    Private ComparableTracker As New EntityCollection(Of ComparablepropertyEntity)
    Private PropertyOwnerTracker As New EntityCollection(Of PropertyownerEntity)
    Private SellerTracker As New EntityCollection(Of SellerEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)
    Private PictureTracker As New EntityCollection(Of PropertypictureEntity)
    Private OfferTracker As New EntityCollection(Of PurchaseofferEntity)
    Private CostEstimateTracker As New EntityCollection(Of PropertycostestimateEntity)
    Private RepairEstimateTracker As New EntityCollection(Of PropertyrepairestimateEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)

#End Region

#Region "Class Property Declarations"
#End Region


#Region "Class Methods"
    ''' <summary>
    ''' Opens a blank lead. SetFields is not called here, only in the constructor that takes a lead.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        'PropertyLead is New because no properties have been selected
        PropertyLead = New PropertyleadEntity

        'Set Layout includes the delete of the trash can icon.
        SetLayout()
        'Set Tracker, to initialize all collections.
        SetTracker()

    End Sub

    ''' <summary>
    ''' Opens an existing lead. The entity passed in is stored as is, with no check for Nothing.
    ''' Unlike the parameterless constructor, this one calls SetFields. SetTracker runs last in
    ''' both.
    ''' </summary>
    Public Sub New(ByVal value As PropertyleadEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        'PropertyLead = value because value is the property selected in the grid.
        PropertyLead = value

        'Set Layout includes the delete of the trash can icon.
        SetLayout()
        'Set Fields populates the form with all relavant information including multi selects
        SetFields()
        'Set Tracker, to initialize all collections.
        SetTracker()

    End Sub

#End Region

End Class
