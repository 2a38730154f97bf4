' Builds the table and column mappings that the data access adapter uses to turn the two entities
' into SQL Server queries. The constructor calls Init, which sizes the base provider for two
' elements and then registers each entity's table followed by one mapping per field.
' PersistenceInfoProviderSingleton creates one instance, and every DataAccessAdapter constructor
' passes it to its base, so all adapters read the same mappings.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DatabaseSpecific
	''' <summary>
	''' PersistenceInfoProviderCore. This class is private from within the O/R mapper libraries, it contains persistence information: mapping of objectnames to
	''' tablenames, mapping of fieldobject names to fieldnames in a table etc. It also contains the EntityFieldInfos, which contain fieldinfo data.</summary>
	Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase
		''' <summary>CTor</summary>
		Friend Sub New()
			Init()
		End Sub


		''' <summary>Initializes this PersistenceInfoProvider instance</summary>
		Private Sub Init()
			' init base with no of elements
			MyBase.InitClass(2)

			' Init every entity's persistence info
			InitCustomerEntityMappings()
			' The count 2 given to InitClass matches these two registrations, one per EntityType
			' member; keep it equal when adding an entity here.
			InitModuleEntityMappings()
		End Sub


		''' <summary> Inits CustomerEntity's mappings</summary>
		Private Sub InitCustomerEntityMappings()
			' PrivaRo and dbo are the catalog and schema; the adapter's catalog overwrite table
			' can replace the catalog per call. The trailing 12 equals the field mappings below,
			' indexes 0 to 11, and CustomerFieldIndex.AmountOfFields.
			AddElementMapping("CustomerEntity", "PrivaRo", "dbo", "Customer", 12)

			' All (non-foreign key) field mappings
			AddElementFieldMapping("CustomerEntity", "Name", "Name", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 0)
			' The last argument is the field's position, Name 0 and Address 1, matching
			' CustomerFieldIndex, so keep mappings and enum in the same order.
			AddElementFieldMapping("CustomerEntity", "Address", "Address", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("CustomerEntity", "City", "City", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 2)
			AddElementFieldMapping("CustomerEntity", "Zip", "Zip", True, SqlDbType.VarChar, 20, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("CustomerEntity", "State", "State", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("CustomerEntity", "County", "County", True, SqlDbType.VarChar, 50, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("CustomerEntity", "Country", "Country", True, SqlDbType.VarChar, 50, 0, 0, False, "", Nothing, GetType(String), 6)
			' Email is the only Customer column marked not nullable; every other Customer field
			' passes True.
			AddElementFieldMapping("CustomerEntity", "Email", "Email", False, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 7)
			AddElementFieldMapping("CustomerEntity", "Password", "Password", True, SqlDbType.VarChar, 50, 0, 0, False, "", Nothing, GetType(String), 8)
			' DateTime passes length 0; among these fields only VarChar columns carry a length,
			' such as 75 for City and 20 for Zip.
			AddElementFieldMapping("CustomerEntity", "CreatedDate", "CreatedDate", True, SqlDbType.DateTime, 0, 0, 0, False, "", Nothing, GetType(DateTime), 9)
			AddElementFieldMapping("CustomerEntity", "Ftp", "FTP", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 10)
			AddElementFieldMapping("CustomerEntity", "Ftppassword", "FTPPassword", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 11)
		End Sub


		''' <summary> Inits ModuleEntity's mappings</summary>
		Private Sub InitModuleEntityMappings()
			' Module shares Customer's catalog and schema; its 12 again counts the mappings below.
			AddElementMapping("ModuleEntity", "PrivaRo", "dbo", "Module", 12)

			' All (non-foreign key) field mappings
			AddElementFieldMapping("ModuleEntity", "ModuleName", "ModuleName", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 0)
			AddElementFieldMapping("ModuleEntity", "InstallAmount", "InstallAmount", True, SqlDbType.Int, 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			AddElementFieldMapping("ModuleEntity", "RegisterDate", "RegisterDate", True, SqlDbType.DateTime, 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("ModuleEntity", "LastInstallDate", "LastInstallDate", True, SqlDbType.DateTime, 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
			AddElementFieldMapping("ModuleEntity", "Email", "Email", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("ModuleEntity", "NextPayment", "NextPayment", True, SqlDbType.DateTime, 0, 0, 0, False, "", Nothing, GetType(DateTime), 5)
			AddElementFieldMapping("ModuleEntity", "PurchaseType", "PurchaseType", True, SqlDbType.VarChar, 75, 0, 0, False, "", Nothing, GetType(String), 6)
			' Money gets scale 4, precision 19 and length 0, and maps to Decimal; InstallAmount
			' above is Int with precision 10.
			AddElementFieldMapping("ModuleEntity", "PurchasePrice", "PurchasePrice", True, SqlDbType.Money, 0, 4, 19, False, "", Nothing, GetType(Decimal), 7)
			AddElementFieldMapping("ModuleEntity", "MonthlyPurchaseOwed", "MonthlyPurchaseOwed", True, SqlDbType.Money, 0, 4, 19, False, "", Nothing, GetType(Decimal), 8)
			AddElementFieldMapping("ModuleEntity", "DatabaseServer", "DatabaseServer", True, SqlDbType.VarChar, 200, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("ModuleEntity", "Website", "Website", True, SqlDbType.VarChar, 200, 0, 0, False, "", Nothing, GetType(String), 10)
			' ModId is a UniqueIdentifier mapped to Guid and, like Customer's Email, passes False
			' where the other fields pass True.
			AddElementFieldMapping("ModuleEntity", "ModId", "ModID", False, SqlDbType.UniqueIdentifier, 0, 0, 0, False, "", Nothing, GetType(Guid), 11)
		End Sub
	End Class
End Namespace
