' Lets the user browse stored comparable properties, narrow them with a search dialog and pick
' some for the caller. The constructor loads every comparable into one collection bound to the
' list control, and records a load failure that the Load handler acts on by closing the form. The
' caller fills the criteria properties before showing the form, and they seed the search dialog.
' Choosing Select returns OK so the caller can read SelectedComparables.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraBars

Public Class dlgPropertyComparableSearch
    ''' <summary>
    ''' The list control is bound to this same instance, so whatever fills it shows in the list; a
    ''' search replaces it with a new collection.
    ''' </summary>
    Private Comparables As EntityCollection(Of ComparablepropertyEntity) = New EntityCollection(Of ComparablepropertyEntity)
    Private PropertyLead As PropertyleadEntity
    ''' <summary>
    ''' Set only by the constructor when loading throws; the Load handler reads it and closes the
    ''' form.
    ''' </summary>
    Private LoadFailed As Boolean
    Public Sub New()

        InitializeComponent()

        ' Binding comes before filling, so the rows loaded into the shared collection appear
        ' without a second binding.
        UiComparableList1.Entities = Comparables
        Try
            Database.GetCollection(Comparables)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Load Error")
            LoadFailed = True
        End Try
    End Sub
    Private Sub dlgPropertyComparableSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If LoadFailed Then
            Me.Close()
        End If
    End Sub
    Public Property PropertyType As String
    Public Property City As String
    Public Property County As String
    Public Property ZipCode As String
    Public Property Area As String
    Public Property Beds As Decimal
    Public Property Baths As Decimal
    Public Property SquareFeet As Integer
    ''' <summary>
    ''' Comes from the list control's selection, not from the Comparables field.
    ''' </summary>
    Public ReadOnly Property SelectedComparables As EntityCollection(Of ComparablepropertyEntity)
        Get
            Return UiComparableList1.SelectedComparables
        End Get
    End Property
    Public Sub RemoveSelected()
        UiComparableList1.RemoveSelected()
    End Sub
    Private Sub SearchComparables()
        Dim frm As New dlgComparableSearch

        frm.PropertyType = PropertyType
        frm.Area = Area
        frm.City = City
        frm.County = County
        frm.Zip = ZipCode
        frm.Beds = Beds
        frm.Baths = Baths
        ' Builds a 400-square-foot window, e.g. 1500 gives 1300 to 1700; zero or less leaves the
        ' dialog's size bounds unset.
        If SquareFeet > 0 Then
            frm.FromSquareFeet = SquareFeet - 200
            frm.ToSquareFeet = SquareFeet + 200
        End If
        ' Proposes sales from the last 180 days up to now.
        frm.FromSalesDate = Now.Subtract(New TimeSpan(180, 0, 0, 0))
        frm.ToSalesDate = Now
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Comparables = ComparableBuilder.FilterCollection(frm.City, frm.County, frm.Zip, frm.Area, frm.PropertyType, _
                                     frm.Beds, _
                                     frm.Baths, _
                                     frm.FromSquareFeet, _
                                     frm.ToSquareFeet, _
                                     frm.FromSalesPrice, _
                                     frm.ToSalesPrice, _
                                     frm.FromSalesDate, _
                                      frm.ToSalesDate)
            ' Rebinding is needed because the list still holds the previous collection.
            UiComparableList1.Entities = Comparables
            If Comparables Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("No Comparables where found. Please try again.", "Search Results")
            End If
        End If
    End Sub
    Private Sub itmSearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearch.ItemClick
        SearchComparables()
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' Setting DialogResult on a modal form closes it and hands OK back to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
