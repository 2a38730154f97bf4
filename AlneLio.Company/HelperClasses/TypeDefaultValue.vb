Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
''' <summary>
''' Type Default provider.
''' </summary>
<Serializable()>
Public class TypeDefaultValue
	Implements ITypeDefaultValue
	''' <summary>
	''' Provides default values for the System Types specified. Used for filling entity fields with default values ( not-null fields f.e. )
	''' </summary>
	''' <param name="defaultValueType">Type to create a default value object for. </param>
	''' <returns>default for the type specified or Empty object if no type default was found for the type passed in | DBNull.Value if no Empty object could be constructed for a particular type</returns>
	Public Function DefaultValue(ByVal defaultValueType As Type) As Object Implements ITypeDefaultValue.DefaultValue
		' Instance entry point for ITypeDefaultValue; it gives the same result as the shared
		' method.
		Return GetDefaultValue(defaultValueType)
	End Function

	''' <summary>
	''' Provides default values for the System Types specified. Used for filling entity fields with default values ( not-null fields f.e. )
	''' </summary>
	''' <param name="defaultValueType">Type to create a default value object for. </param>
	''' <returns>default for the type specified or Empty object if no type default was found for the type passed in | DBNull.Value if no Empty object could be constructed for a particular type</returns>
	Public Shared Function GetDefaultValue(ByVal defaultValueType As Type) As Object 
		' Remains Nothing for types not listed, such as Char, UInt32 or Nullable(Of T). It also
		' remains Nothing for a Nothing argument, whose TypeCode is Empty.
		Dim toReturn As Object = Nothing
		Select case Type.GetTypeCode(defaultValueType)
			case TypeCode.Boolean
				toReturn = False
			case TypeCode.Byte
				toReturn = CType(0, Byte)
			case TypeCode.DateTime
				toReturn = DateTime.MinValue
			case TypeCode.Decimal
				toReturn = 0.0D
			case TypeCode.Double
				toReturn = CDbl(0)
			case TypeCode.Int16
				toReturn = CType(0, Int16)
			case TypeCode.Int32
				toReturn = CType(0, Int32)
			case TypeCode.Int64
				toReturn = CType(0, Int64)
			case TypeCode.Object
				' Object-coded types are matched by full name, and only byte arrays and Guid get a
				' value.
				Select Case defaultValueType.UnderlyingSystemType.FullName
					case "System.Byte[]"
						' Zero-length array: the declared upper bound of -1 gives no elements.
						toReturn = new Byte(-1){}
					case "System.Guid"
						toReturn = System.Guid.Empty
				End Select
			case TypeCode.Single
				toReturn = CType(0, Single)
			case TypeCode.String
				toReturn = String.Empty
		End Select
		return toReturn
	End Function
End Class
End Namespace
