' Fetches a single contact by its id using a Firebird data access adapter that is created for each
' call and pointed at the shared connection string. Both overloads build the same one-field filter
' and differ only in where the id comes from.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class ContactBuilder

    ''' <summary>
    ''' The passed contact supplies only its id and is not filled in; the result is a separate new
    ''' entity, or Nothing once the error has been shown.
    ''' </summary>
    Public Shared Function GetContactType(ByRef value As ContactEntity) As IEntity2

        Dim pred As PredicateExpression = New PredicateExpression

        pred.Add(ContactFields.Contactid = value.Contactid)
        Dim entityFilter As IRelationPredicateBucket = New RelationPredicateBucket(pred)
        Dim da As AlneLio.RealEstate.Data.Firebird.DataAccessAdapter = New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter


        Try

            da.ConnectionString = Database.Connection
            Return da.FetchNewEntity(New ContactEntityFactory(), entityFilter)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Contact")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Works like the entity overload, except that the id is given directly as a string.
    ''' </summary>
    Public Shared Function GetContactType(ByRef ID As String) As IEntity2

        Dim pred As PredicateExpression = New PredicateExpression

        pred.Add(ContactFields.Contactid = ID)
        Dim entityFilter As IRelationPredicateBucket = New RelationPredicateBucket(pred)
        Dim da As AlneLio.RealEstate.Data.Firebird.DataAccessAdapter = New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter


        Try


            da.ConnectionString = Database.Connection
            Return da.FetchNewEntity(New ContactEntityFactory(), entityFilter)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Contact")
            Return Nothing
        End Try

    End Function

End Class
End Namespace
