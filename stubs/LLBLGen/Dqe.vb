' Stand-in for the LLBLGen Pro runtime's database-specific parts: the Firebird and SQL Server dynamic
' query engines (SD.LLBLGen.Pro.DQE.*) and the Boolean/number type converter
' (SD.LLBLGen.Pro.TypeConverters). Written from how this program calls them.
Imports System.ComponentModel
Imports System.Globalization

Namespace SD.LLBLGen.Pro.DQE.Firebird
    ''' <summary>Firebird SQL: quoted upper-case names, FIRST n for top-N.</summary>
    Public Class DynamicQueryEngine
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase
    End Class
End Namespace

Namespace SD.LLBLGen.Pro.DQE.SqlServer
    Public Enum CatalogNameUsage
        NoChange
    End Enum
    Public Enum SqlServerCompatibilityLevel
        SqlServer2005
    End Enum
    Public Class CatalogNameOverwriteHashtable
        Inherits Dictionary(Of String, String)
        Public Sub New(catalogNameUsageSetting As CatalogNameUsage)
            Me.CatalogNameUsageSetting = catalogNameUsageSetting
        End Sub
        Public Property CatalogNameUsageSetting As CatalogNameUsage
    End Class
    Public Class SchemaNameOverwriteHashtable
        Inherits Dictionary(Of String, String)
    End Class
    ''' <summary>SQL Server engine; only the AlneLio.Company adapter names it and nothing runs it.</summary>
    Public Class DynamicQueryEngine
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase
        Public Shared Property ArithAbortOn As Boolean
        Public Shared Property CompatibilityLevel As SqlServerCompatibilityLevel = SqlServerCompatibilityLevel.SqlServer2005
        Public Property PerCallCatalogNameOverwrites As CatalogNameOverwriteHashtable
        Public Property PerCallSchemaNameOverwrites As SchemaNameOverwriteHashtable
        Public Function GetNewPerCallStoredProcedureName(currentName As String) As String
            Return currentName
        End Function
        Public Shared Function GetNewStoredProcedureName(currentName As String) As String
            Return currentName
        End Function
    End Class
End Namespace

Namespace SD.LLBLGen.Pro.ORMSupportClasses
    Partial Public MustInherit Class DataAccessAdapterBase
        ''' <summary>No catalog settings are read: catalog names are not emitted.</summary>
        Protected Sub ReadHandleCatalogNameSettingFromConfig(catalogNameOverwrites As SD.LLBLGen.Pro.DQE.SqlServer.CatalogNameOverwriteHashtable)
        End Sub
    End Class
End Namespace

Namespace SD.LLBLGen.Pro.TypeConverters
    ''' <summary>Boolean in the entity, number (non-zero = True) in the column.</summary>
    Public Class BooleanNumericConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return GetType(IConvertible).IsAssignableFrom(sourceType)
        End Function
        Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
            Return GetType(IConvertible).IsAssignableFrom(destinationType)
        End Function
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            If TypeOf value Is Boolean Then Return value
            Return Convert.ToDecimal(value, CultureInfo.InvariantCulture) <> 0D
        End Function
        Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object
            Dim n As Integer = If(Convert.ToBoolean(value, CultureInfo.InvariantCulture), 1, 0)
            Return Convert.ChangeType(n, If(destinationType Is GetType(Object) OrElse destinationType Is Nothing, GetType(Integer), destinationType), CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
