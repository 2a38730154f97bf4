''' <summary>
''' Maps five report entity kinds (seller, property, buyer, lender, comparable) to a matching new
''' entity, an empty typed collection, a typed dataset, a builder and a data member name, chosen by
''' the runtime type of the entity passed in. Each method tests the kinds in the same order with
''' Select Case True, so the first matching TypeOf wins, and any other type, or Nothing, yields
''' Nothing. The two SetReportData overloads fill a typed dataset through the kind's builder and
''' bind it to a report: one binds into the caller's report, the other loads a saved layout and
''' returns a new report.
''' </summary>
Public Class ReportFactory
    ''' <summary>
    ''' Returns a fresh, empty entity of the same kind as item, so callers can start a new report
    ''' record without knowing its concrete type.
    ''' </summary>
    Public Shared Function GetNewReportEntity(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2

        Select Case True

            Case TypeOf (item) Is Data.EntityClasses.SellerReportEntity
                Return New Data.EntityClasses.SellerReportEntity()
            Case TypeOf (item) Is Data.EntityClasses.PropertyReportEntity
                Return New Data.EntityClasses.PropertyReportEntity()
            Case TypeOf (item) Is Data.EntityClasses.BuyerReportEntity
                Return New Data.EntityClasses.BuyerReportEntity()
            Case TypeOf (item) Is Data.EntityClasses.LenderReportEntity
                Return New Data.EntityClasses.LenderReportEntity()
            Case TypeOf (item) Is Data.EntityClasses.ComparableReportEntity
                Return New Data.EntityClasses.ComparableReportEntity()

            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Fills a typed dataset for item's kind, binds it to the caller's report and also returns the
    ''' dataset; each builder is called with 10 rather than an entity collection, and DataMember
    ''' picks which table of the dataset the report reads.
    ''' </summary>
    Public Shared Function SetReportData(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal report As DevExpress.XtraReports.UI.XtraReport) As DataSet


        Select Case True
            Case TypeOf (item) Is Data.EntityClasses.SellerReportEntity
                Dim ds As New dsSellerReport()
                SellerReportBuilder.GetReportDataset(10, ds)
                ds.DataSetName = "Seller Data"
                report.DataSource = ds
                report.DataMember = "Sellers"
                Return ds

            Case TypeOf (item) Is Data.EntityClasses.PropertyReportEntity
                Dim ds As New dsPropertyReport()
                PropertyReportBuilder.GetReportDataset(10, ds)
                ds.DataSetName = "Property Data"
                report.DataSource = ds
                report.DataMember = "Properties"
                Return ds

            Case TypeOf (item) Is Data.EntityClasses.BuyerReportEntity
                Dim ds As New dsBuyerReport()
                BuyerReportBuilder.GetReportDataset(10, ds)
                ds.DataSetName = "Buyer Data"
                report.DataSource = ds
                report.DataMember = "Buyers"
                Return ds

            Case TypeOf (item) Is Data.EntityClasses.LenderReportEntity
                Dim ds As New dsLenderReport()
                LenderReportBuilder.GetReportDataset(10, ds)
                ds.DataSetName = "Lender Data"
                report.DataSource = ds
                report.DataMember = "Lenders"
                Return ds

            Case TypeOf (item) Is Data.EntityClasses.ComparableReportEntity
                Dim ds As New dsComparableReport()
                ComparableReportBuilder.GetReportDataset(10, ds)
                ds.DataSetName = "Comparable Data"
                report.DataSource = ds
                report.DataMember = "Comparables"
                Return ds

            ' An unmatched kind leaves the report untouched.
            Case Else
                Return Nothing
        End Select


    End Function
    ''' <summary>
    ''' Builds a new report from the saved layout named by ReportItem.Reportid and binds it to a
    ''' dataset filled from items; returns Nothing when ReportItem is Nothing, its kind matches no
    ''' case, or any step throws.
    ''' </summary>
    Public Shared Function SetReportData(ByVal ReportItem As Data.EntityClasses.ReportEntity, ByVal items As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) As DevExpress.XtraReports.UI.XtraReport


        If ReportItem Is Nothing Then

            Return Nothing

        End If

        Dim rptTmp As New rptBase()

        Try

            ' The directory is joined directly to the trimmed id, so Reportid " 12 " gives
            ' DirectoryPath & "12.repx"; DirectoryPath must already end with a separator.
            rptTmp.LoadLayout(Database.DirectoryPath & Trim(ReportItem.Reportid) & ".repx")

            Select Case True
                Case TypeOf (ReportItem) Is Data.EntityClasses.SellerReportEntity
                    Dim ds As New dsSellerReport()
                    ' A collection that is not a non-generic EntityCollection throws
                    ' InvalidCastException here, which the Catch below reports.
                    SellerReportBuilder.GetReportDataset(CType(items, Data.HelperClasses.EntityCollection), ds)
                    ds.DataSetName = "Seller Data"
                    rptTmp.DataSource = ds
                    rptTmp.DataMember = "Sellers"
                    ' Returning skips the Dispose at the end, so the caller takes ownership of
                    ' rptTmp.
                    Return rptTmp


                Case TypeOf (ReportItem) Is Data.EntityClasses.PropertyReportEntity
                    Dim ds As New dsPropertyReport()
                    PropertyReportBuilder.GetReportDataset(CType(items, Data.HelperClasses.EntityCollection), ds)
                    ds.DataSetName = "Property Data"
                    rptTmp.DataSource = ds
                    rptTmp.DataMember = "Properties"
                    Return rptTmp


                Case TypeOf (ReportItem) Is Data.EntityClasses.BuyerReportEntity
                    Dim ds As New dsBuyerReport()
                    BuyerReportBuilder.GetReportDataset(CType(items, Data.HelperClasses.EntityCollection), ds)
                    ds.DataSetName = "Buyer Data"
                    rptTmp.DataSource = ds
                    rptTmp.DataMember = "Buyers"
                    Return rptTmp


                Case TypeOf (ReportItem) Is Data.EntityClasses.LenderReportEntity
                    Dim ds As New dsLenderReport()
                    LenderReportBuilder.GetReportDataset(CType(items, Data.HelperClasses.EntityCollection), ds)
                    ds.DataSetName = "Lender Data"
                    rptTmp.DataSource = ds
                    rptTmp.DataMember = "Lenders"
                    Return rptTmp


                Case TypeOf (ReportItem) Is Data.EntityClasses.ComparableReportEntity
                    Dim ds As New dsComparableReport()
                    ComparableReportBuilder.GetReportDataset(CType(items, Data.HelperClasses.EntityCollection), ds)
                    ds.DataSetName = "Comparable Data"
                    rptTmp.DataSource = ds
                    rptTmp.DataMember = "Comparables"
                    Return rptTmp


            End Select

        Catch ex As Exception

            ' Errors are shown to the user, not rethrown, so callers see only a Nothing result.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Error Generating Report")

        End Try

        ' Reached after an exception or when no case matched; the report is disposed because no
        ' caller receives it.
        rptTmp.Dispose()
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns an empty generic collection typed to item's kind; unmatched items give Nothing.
    ''' </summary>
    Public Shared Function GetReportCollection(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Select Case True
            Case TypeOf (item) Is Data.EntityClasses.SellerReportEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.SellerReportEntity)()
            Case TypeOf (item) Is Data.EntityClasses.PropertyReportEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.PropertyReportEntity)()
            Case TypeOf (item) Is Data.EntityClasses.BuyerReportEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerReportEntity)()
            Case TypeOf (item) Is Data.EntityClasses.LenderReportEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.LenderReportEntity)()
            Case TypeOf (item) Is Data.EntityClasses.ComparableReportEntity
                Return New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ComparableReportEntity)()
            Case Else
                Return Nothing
        End Select

    End Function
End Class
