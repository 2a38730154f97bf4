' Keeps an editable collection of comparable-property entities shown in a grid and a chart that
' are both bound to it, and derives a fair market value from their sale prices. The host passes
' the collection in through PropertyComps; comparables are then added from a search dialog, an
' import builder or a detail form's callbacks, and removed through the grid selection or those
' callbacks. Adds and removes, apart from DeleteComparable, raise an event so the host can react
' to each change. GetFMV and ShowCalculations both average each comparable's sale price divided by
' its square feet.
#Region " Imports "

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
#End Region

Public Class uiPropertyComparableList
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Class Member Declarations "
    ''' <summary>
    ''' Starts empty and unbound; the grid and chart only get a data source when PropertyComps
    ''' replaces this collection.
    ''' </summary>
    Private Comparables As New EntityCollection(Of ComparablepropertyEntity)
#End Region

#Region " Events "

    Event RemoveComparable_Click(ByVal Comparable As ComparablepropertyEntity)
    Event AddComparable_Click(ByVal Comparable As ComparablepropertyEntity)
    Event ShowEntity_Click(ByVal Entity As IEntity2)
    Event ShowForm(ByVal frm As Form)
    Event FMV_Changed(ByVal Price As String)
    Event PriceSquareFoot_Changed(ByVal Price As String)

#End Region

#Region " Class Constructor "

    Public Sub New()

        Me.InitializeComponent()

    End Sub

#End Region

#Region " Class Property Declarations "

    Public WriteOnly Property PropertyComps() As EntityCollection(Of ComparablepropertyEntity)
        Set(ByVal Value As EntityCollection(Of ComparablepropertyEntity))
            Me.Comparables = Value
            ' Clears the read-only flag on the passed collection so that the Add and Remove calls
            ' made by this control and the grid can change it.
            Me.Comparables.IsReadOnly = False
            ' The grid and the chart share one instance, so any add or remove shows in both.
            Me.GridControl1.DataSource = Me.Comparables
            Me.ChartControl1.DataSource = Me.Comparables
        End Set
    End Property

#End Region

#Region " Class Methods "


    Sub ShowDetail(ByVal comp As ComparablepropertyEntity)

        If comp Is Nothing Then Exit Sub
        Dim frm As New frmComparable(comp)

        ' The form's buttons call back into this control, so new, saved and deleted comparables go
        ' through the same add and remove logic as the list.
        frm.NewClick = AddressOf NewEntity
        frm.SaveClick = AddressOf AddComparables
        frm.DeleteClick = AddressOf RemoveComparable

        ' An entity without an address gets a generic title.
        If comp.Address = "" Then
            frm.Text = "Comparable"
        Else
            frm.Text = comp.Address
        End If

        ' The host receives the form through ShowForm before it is shown, so its handlers can act
        ' on it first.
        Me.ShowDetailForm(frm)
        frm.Show()

    End Sub

    Protected Sub ShowDetailForm(ByVal frm As Form)

        RaiseEvent ShowForm(frm)

    End Sub

    Public Overridable Sub NewEntity(ByVal sender As Object)

        ' The new entity is not added to the collection here; it joins only if the form's save
        ' callback adds it.
        Dim tmp As New ComparablepropertyEntity()
        RaiseEvent ShowEntity_Click(tmp)
        ShowDetail(tmp)
        tmp = Nothing

    End Sub

    Public Overridable Sub OpenEntity()

        If GridView1.SelectedRowsCount = 0 Then Return

        ' Opens the focused row, which need not be one of the selected rows counted above.
        Dim tmp As ComparablepropertyEntity = GridView1.GetRow(GridView1.FocusedRowHandle)
        RaiseEvent ShowEntity_Click(tmp)
        ShowDetail(tmp)
        tmp = Nothing

    End Sub

    Public Sub Search()
        Dim frm As New dlgPropertyComparableSearch()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frm.SelectedComparables IsNot Nothing Then
            Dim comp As ComparablepropertyEntity
            Dim tmp As ComparablepropertyEntity
            For Each comp In frm.SelectedComparables
                For Each tmp In Me.Comparables
                    ' Skips a result whose Comparablepropertyid is already in the list, so
                    ' repeated searches add no duplicates.
                    If tmp.Comparablepropertyid = comp.Comparablepropertyid Then GoTo nextRecord
                Next
                Me.Comparables.Add(comp)
                ' Unlike AddComparables, the event is raised after the entity has joined the
                ' collection.
                RaiseEvent AddComparable_Click(comp)
nextRecord:
            Next
            comp = Nothing
            tmp = Nothing
        End If
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Subject square feet times the average price per square foot of the comparables; 0 with
    ''' none. With one comparable sold at 200000 over 1000 sq ft, 1200 sq ft returns 240000.
    ''' </summary>
    Public Function GetFMV(ByVal SquareFeet As Double) As Double
        Dim tmp As ComparablepropertyEntity
        Dim sumSQF As Double = 0
        For Each tmp In Me.Comparables
            sumSQF += CType(tmp.Salesprice / tmp.Squarefeet, System.Double)
        Next
        ' The loop above does nothing on an empty list, and this check keeps the division below
        ' from using a zero count.
        If Me.Comparables.Count = 0 Then Return 0
        Return SquareFeet * sumSQF / Me.Comparables.Count
    End Function

    ''' <summary>
    ''' SquareFeet is the subject's. The average price per square foot is the sum of
    ''' the ratios over the count, so ratios 200 and 250 give 225.
    ''' </summary>
    Public Sub ShowCalculations(ByVal SquareFeet As Double)

        Dim tmp As ComparablepropertyEntity
        Dim numComps As Integer
        Dim frm As New dlgComparableCalc
        Dim SumSales As Double = 0
        Dim SumSqf As Double = 0
        Dim SumSquareFeet As Double = 0
        Dim sumDOM As Integer = 0
        numComps = 0

        For Each tmp In Me.Comparables
            SumSales += CType(tmp.Salesprice, System.Double)
            SumSqf += CType(tmp.Salesprice / tmp.Squarefeet, System.Double)
            sumDOM += tmp.Daysonmarket
            SumSquareFeet += CType(tmp.Squarefeet, System.Double)
        Next

        ' With no comparables the dialog is never shown.
        If Me.Comparables.Count = 0 Then Return
        frm.FMV = CDec(GetFMV(SquareFeet))
        frm.PricePerSqFeet = CDec(SumSqf / Me.Comparables.Count)
        frm.AverageSqFeet = CStr(SumSquareFeet / Me.Comparables.Count)
        ' VB's / on integers gives a Double, so days of 10 and 11 show as 10.5 instead of being
        ' truncated.
        frm.DOM = CStr(sumDOM / Me.Comparables.Count)
        frm.ShowDialog()

        tmp = Nothing
        frm = Nothing
    End Sub
    Public Sub RemoveComparable(ByVal item As IEntity2)
        Dim tmp As ComparablepropertyEntity = CType(item, ComparablepropertyEntity)
        If tmp Is Nothing Then Return
        Try
            ' The event is raised while the entity is still in the collection; if a handler
            ' throws, the removal is skipped and the error is shown.
            RaiseEvent RemoveComparable_Click(tmp)
            Me.Comparables.Remove(tmp)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Removal Error")
        End Try
    End Sub

    Public Sub DeleteComparable()
        If GridView1.SelectedRowsCount = 0 Then Return
        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete the selected Comparable(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer
            ' The selected rows are copied first, because removing entities from the bound
            ' collection while reading selected row handles would shift those handles.
            Dim entities As New EntityCollection
            Try
                For i = 0 To GridView1.SelectedRowsCount - 1
                    entities.Add(Me.GridView1.GetRow(GridView1.GetSelectedRows(i)))
                Next

                For i = 0 To entities.Count - 1
                    ' Unlike RemoveComparable, no event is raised for these entities.
                    Me.Comparables.Remove(entities(i))
                Next

                Me.GridView1.ClearSelection()
                Me.GridView1.DeleteSelectedRows()
            Catch ex As Exception

                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Removal Error")

            End Try
        End If
    End Sub

    Public Sub RemoveComparable()
        If GridView1.SelectedRowsCount = 0 Then Return
        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to remove the selected Comparable(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer
            Try
                For i = 0 To GridView1.SelectedRowsCount - 1
                    ' Each selected row is reported to the host before DeleteSelectedRows takes
                    ' the rows out of the bound collection.
                    RaiseEvent RemoveComparable_Click(Me.GridView1.GetRow(Me.GridView1.GetSelectedRows(i)))
                Next
                Me.GridView1.DeleteSelectedRows()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Removal Error")
            End Try
        End If

    End Sub


    Public Sub AddComparables()
        Dim frm As New dlgPropertyComparableSearch()
        Dim comp As ComparablepropertyEntity

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If frm.SelectedComparables Is Nothing Then Return
            ' No duplicate check is made here, so a comparable already in the list can be added
            ' again.
            For Each comp In frm.SelectedComparables
                RaiseEvent AddComparable_Click(comp)
                Me.Comparables.Add(comp)
            Next
        End If
        frm = Nothing
    End Sub


    Public Sub AddComparables(ByVal Entity As IEntity2)
        Dim comp As ComparablepropertyEntity = CType(Entity, ComparablepropertyEntity)
        Dim record As ComparablepropertyEntity
        For Each record In Me.Comparables
            ' Duplicates are matched on Propertyid through the PropertyEntity cast, not on
            ' Comparablepropertyid as Search does.
            If comp.Propertyid = CType(record, PropertyEntity).Propertyid Then Return
        Next
        RaiseEvent AddComparable_Click(comp)
        Me.Comparables.Add(comp)
    End Sub

    Public Sub ImportComparables()
        Dim imp As New ComparableImportBuilder

        ' Nothing is added when the import does not complete.
        If Not imp.Importing() Then Exit Sub

        Dim item As ComparablepropertyEntity
        If imp.ImportedEntities.Count > 0 Then
            For Each item In imp.ImportedEntities
                ' Each imported entity goes through the Propertyid duplicate check and raises
                ' AddComparable_Click.
                Me.AddComparables(item)
            Next
            item = Nothing
            ' Forces the chart to redraw after the batch of additions.
            Me.ChartControl1.Invalidate()
        End If

        imp = Nothing
    End Sub

#End Region

End Class
