' Hosts the list form for BirdogEntity records and routes each toolbar click to a method that does
' the work. The constructor hands the base form a new uiBirdogList control and an empty entity
' collection, then sets a grid layout name. Most handlers simply forward to a parameterless
' method. The letter, envelope, reminder and letter-schedule handlers first read the grid's
' selected rows and do nothing when none are selected.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraBars
Public Class frmBirdogList


    Public Sub New()
        ' VB requires MyBase.New to be the first statement of the constructor, so the list control
        ' and the empty BirdogEntity collection are passed to the base form before the designer's
        ' InitializeComponent runs.
        MyBase.New(New uiBirdogList, New EntityCollection(Of BirdogEntity))
        InitializeComponent()
        ' Assigned after InitializeComponent, once per instance; the string "BirdogList" is used
        ' unchanged as the grid layout name.
        GridLayoutName = "BirdogList"
    End Sub

   
    ''' <summary>
    ''' The handlers from here to itmSave each forward one bar-item click to the method of the same
    ''' purpose and ignore both sender and e.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' If no rows are selected, the handler exits before PrintLetter runs. GetSelectedRows is
        ' called again on the next line, so it reads the selection a second time.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintLetter(Me.uiList.GetSelectedRows)
    End Sub

    Private Sub itmEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEnvelope.ItemClick
        ' Return here has the same effect as Exit Sub in the letter handler.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' A new ScheduleContactItem is built from the current selection on every click. Setting it
        ' to Nothing afterwards only clears the local variable.
        Dim schedule As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        schedule.SetReminders()
        schedule = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim schedule As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        ' Uses the same guard and construction as the reminder handler, but calls
        ' SetLetterSchedule instead of SetReminders.
        schedule.SetLetterSchedule()
        schedule = Nothing

    End Sub

End Class
