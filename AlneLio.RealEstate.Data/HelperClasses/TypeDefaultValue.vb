Namespace HelperClasses
	''' <summary>
	''' Type Default Value factory, used when resetting fields to their default value. Based on Type.
	''' </summary>
	<Serializable()> _
	Public Class TypeDefaultValue
		Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
		''' <summary> CTor</summary>
		Public Sub New()
		End Sub
		''' <summary>Returns a default value for the type specified. If there's no default value for the type specified found, Nothing is returned.</summary>
		''' <param name="defaultValueType">The of the type to return the default value for.</param>
		''' <returns>the default value for the type specified, or nothing if not found.</returns>
		Public Function DefaultValue(ByVal defaultValueType as System.Type) as Object Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue.DefaultValue
			
			Return TypeDefaultValue.GetDefaultValue(defaultValueType)
		End Function
			
		
		''' <summary>
		''' Unlisted type codes (Char, SByte, unsigned integers) and a Nothing argument, which gives
		''' TypeCode.Empty, return Nothing.
		''' </summary>
		Public Shared Function GetDefaultValue(ByVal defaultValueType as System.Type) as Object
			
			Dim toReturn as Object = Nothing
			Select Case Type.GetTypeCode(defaultValueType)
				Case Global.System.TypeCode.Boolean
					toReturn = False
				Case Global.System.TypeCode.Byte
					' Each value is boxed as the exact field type, because a boxed Integer 0
					' cannot be unboxed as Byte or Int16.
					toReturn = CType(0,Byte)
				Case Global.System.TypeCode.DateTime
					toReturn = DateTime.MinValue
				Case Global.System.TypeCode.Decimal
					toReturn = 0.0D
				Case Global.System.TypeCode.Double
					toReturn = 0.0
				Case Global.System.TypeCode.Int16
					toReturn = CType(0,Int16)
				Case Global.System.TypeCode.Int32
					toReturn = 0
				Case Global.System.TypeCode.Int64
					toReturn = CType(0,Int64)
				' Nullable value types also land here and get Nothing, since only these two full
				' names are matched.
				Case Global.System.TypeCode.Object
					Select Case defaultValueType.UnderlyingSystemType.FullName
						Case "System.Byte[]"
							' An upper bound of -1 gives a zero-length array, not Nothing.
							toReturn = New Byte(-1) {}
						Case "System.Guid"
							toReturn = Global.System.Guid.Empty
					End Select
				Case Global.System.TypeCode.String
					toReturn = String.Empty
				Case Global.System.TypeCode.Single
					toReturn = CType(0,Single)
			End Select
			
			Return toReturn
		End Function
	End Class
End Namespace
