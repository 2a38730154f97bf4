' Loads comparable-sale data through an LLBLGen adapter on Firebird and builds filtered
' collections of comparable properties. GetComparablePropertyData refetches one comparable with
' its pictures, and FilterCollection turns optional search arguments into a predicate passed to
' Database.GetCollection. Neither method keeps state between calls.
Namespace Builder
Public Class ComparableBuilder
    ''' <summary>
    ''' Refills the passed entity in place, so the caller reads the reloaded values and picture
    ''' collection through the same object.
    ''' </summary>
    Public Shared Sub GetComparablePropertyData(ByVal Comparable As Data.EntityClasses.ComparablepropertyEntity)
        ''Refresh Picture
        Comparable.Propertypicture.Clear()
        ' The prefetch path makes the fetch also load the related picture entities in the same
        ' call.
        Dim preFetchPicture As New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPath2(Data.EntityType.PropertyEntity)
        preFetchPicture.Add(Data.EntityClasses.PropertyEntity.PrefetchPathPropertypicture)

        Try
            Using adapter As New Data.Firebird.DataAccessAdapter()
                adapter.ConnectionString = Database.Connection
                ' FetchEntity refills the entity using the key values it already holds.
                adapter.FetchEntity(Comparable, preFetchPicture)
            End Using
        Catch ex As System.Exception
            ' Errors are shown in a dialog, not rethrown, so the caller carries on with whatever
            ' the entity still holds.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Comparable Load Error")
        End Try
    End Sub
    Public Shared Function FilterCollection(ByVal City As String, ByVal County As String, ByVal ZipCode As String, ByVal AreaName As String, ByVal PropertyType As String, ByVal Beds As Decimal, ByVal Baths As Decimal, ByVal FromSQFeet As Integer, ByVal ToSQFeet As Integer, ByVal FromSalesPrice As Decimal, ByVal ToSalesPrice As Decimal, ByVal FromSalesDate As DateTime, ByVal ToSalesDate As DateTime) As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ComparablepropertyEntity)
        ' With no criteria at all, Nothing is returned instead of an unfiltered collection, so
        ' callers must check for Nothing. A date equal to Nothing is DateTime.MinValue, and a
        ' Nothing string compares equal to "".
        If City = "" And County = "" And ZipCode = "" And AreaName = "" And PropertyType = "" And Beds = 0 And Baths = 0 And FromSQFeet = 0 And ToSQFeet = 0 And FromSalesPrice = 0 And ToSalesPrice = 0 And FromSalesDate = Nothing And ToSalesDate = Nothing Then
            Return Nothing
        Else
            ' Each non-default argument adds one condition. Zero, "" or an unset date leaves that
            ' bound open.
            Dim filtercriteria As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
            If FromSalesPrice <> 0 Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Salesprice >= FromSalesPrice)
            End If
            If ToSalesPrice <> 0 Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Salesprice <= ToSalesPrice)
            End If
            If FromSalesDate <> Nothing Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Salesdate >= FromSalesDate)
            End If
            If ToSalesDate <> Nothing Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Salesdate <= ToSalesDate)
            End If
            ' With FromSQFeet 1200 and ToSQFeet 0, only Squarefeet >= 1200 is applied.
            If ToSQFeet <> 0 Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Squarefeet <= ToSQFeet)
            End If
            If FromSQFeet <> 0 Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Squarefeet >= FromSQFeet)
            End If
            If Baths <> 0 Then
                ' Beds and Baths are minimums, not exact matches: Baths 2 keeps records with 2 or
                ' more baths.
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Baths >= Baths)
            End If
            If Beds <> 0 Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Beds >= Beds)
            End If
            ' Text fields need exact equality with the given value.
            If PropertyType <> "" Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Propertytype = PropertyType)
            End If
            If AreaName <> "" Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Area = AreaName)
            End If
            If ZipCode <> "" Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.Zip = ZipCode)
            End If
            If County <> "" Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.County = County)
            End If
            If City <> "" Then
                filtercriteria.Add(Data.HelperClasses.ComparablepropertyFields.City = City)
            End If
            Dim Coll As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ComparablepropertyEntity)
            Dim bucket As New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket(filtercriteria)
            Database.GetCollection(Coll, bucket)
            bucket = Nothing
            filtercriteria = Nothing

            ' An empty collection means the criteria matched nothing, which is not the same as the
            ' Nothing returned above.
            Return Coll
        End If
    End Function
End Class
End Namespace
