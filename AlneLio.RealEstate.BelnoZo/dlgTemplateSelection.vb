' Shows a caller-supplied template collection in a grid so the user can pick one or several
' templates. The constructor loads the collection through Database.GetCollection and binds it to
' the grid. The caller reads the choice through the read-only properties, each of which returns
' Nothing when no row is selected. Option Strict Off lets the grid's Object rows be returned as
' entity types without casts.
Option Strict Off
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Public Class dlgTemplateSelection
    Private Templates As IEntityCollection2

    Public Sub New(ByVal TemplateList As IEntityCollection2)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Templates = TemplateList

        ' Loading happens before binding so the grid shows the fetched rows.
        Database.GetCollection(Templates)


        ' Add any initialization after the InitializeComponent() call.
        GridControl1.DataSource = (Templates)

    End Sub

    Public ReadOnly Property SelectedDocument() As TemplateEntity
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing

            ' This returns the focused row; the count check only covers the case where nothing is
            ' selected.
            Return GridView1.GetRow(GridView1.FocusedRowHandle)
        End Get
    End Property


    Public ReadOnly Property SelectedTemplate() As IEntity2
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing

            Return GridView1.GetRow(GridView1.FocusedRowHandle)
        End Get
    End Property


    Public ReadOnly Property SelectedTemplates() As IEntityCollection2
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing

            Dim I As Integer
            ' Using the source collection's factory makes the result hold the same entity type.
            Dim Col As New EntityCollection(Templates.EntityFactoryToUse)

            For I = 0 To GridView1.SelectedRowsCount - 1
                ' GetSelectedRows yields row handles, and GetRow maps each handle to its bound
                ' entity.
                Col.Add(GridView1.GetRow(GridView1.GetSelectedRows(I)))
            Next
            Return Col
        End Get
    End Property

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' On a modal dialog, setting DialogResult closes the form and reports OK, while itmClose
        ' leaves the result as Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
