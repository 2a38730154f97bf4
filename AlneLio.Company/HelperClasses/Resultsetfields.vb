Imports System
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Resultset fields class. This class is used in projections to define a resultset.
	''' </summary>
	<Serializable()>  _
	Public Class ResultsetFields
		Inherits EntityFields2
		Implements ISerializable
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="amountFields">Amount of fields.</param>
		Public Sub New(ByVal amountFields As Integer) 
			' amountFields fixes the number of slots, and DefineField fills them by index. For
			' example, New ResultsetFields(2) takes indexes 0 and 1.
			MyBase.New(amountFields, InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Sub
		''' <summary>
		''' CTor for deserialization.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Reads the keys written by GetObjectData. Renaming "_amountFields" or "_fields" in
			' only one of the two places breaks deserialization.
			MyBase.New(info.GetInt32("_amountFields"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
			Dim fieldsList As ArrayList = CType(info.GetValue("_fields", GetType(ArrayList)), ArrayList)
			' Each field goes back into the same slot index it had when serialized.
			For i As Integer = 0 To fieldsList.Count - 1
				Me(i) = CType(fieldsList(i), IEntityField2)
			Next
		End Sub

		''' <summary>
		''' Serializes contained fields and simple details.
		''' </summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">serialization context</param>
		Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
			' The count is stored so the deserializing constructor can size the base before
			' restoring the fields.
			info.AddValue("_amountFields", Me.Count)
			Dim fields As ArrayList = New ArrayList(Me.Count)
			For i As Integer = 0 To Me.Count - 1
				fields.Add(Me(i))
			Next
			' The fields travel as one ArrayList, with each element serialized in its own right.
			info.AddValue("_fields", fields, GetType(ArrayList))
		End Sub


		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		Public Sub DefineField(ByVal fieldToDefine As CustomerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Uses an empty entity alias and no aggregate function, which is the same as calling
			' the five-argument overload with those values.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None)
		End Sub	
	
		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		''' <param name="entityAlias"> Alias of Entity</param>
		Public Sub DefineField(ByVal fieldToDefine As CustomerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None)
		End Sub	
	
		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the field when it's retrieved in the result set.</param>
		Public Sub DefineField(ByVal fieldToDefine As CustomerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String,ByVal entityAlias As String,aggregateFunctionToApply As AggregateFunction)
			' A new field object is created for every definition, so defining the same field at
			' two indexes gives independent entries.
			MyBase.DefineField(FactoryClasses.EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub	
	
		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		Public Sub DefineField(ByVal fieldToDefine As ModuleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Uses an empty entity alias and no aggregate function, as the Customer overload does.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None)
		End Sub	
	
		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		''' <param name="entityAlias"> Alias of Entity</param>
		Public Sub DefineField(ByVal fieldToDefine As ModuleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None)
		End Sub	
	
		''' <summary>
		''' Defines a field and how it's represented in the resultset.
		''' </summary>
		''' <param name="fieldToDefine">Field to define</param>
		''' <param name="indexInResultset">Index in the resultset</param>
		''' <param name="fieldAlias">Field alias name.</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the field when it's retrieved in the result set.</param>
		Public Sub DefineField(ByVal fieldToDefine As ModuleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String,ByVal entityAlias As String,aggregateFunctionToApply As AggregateFunction)
			' A new ModuleEntity field is created for each definition, as in the Customer
			' overload.
			MyBase.DefineField(FactoryClasses.EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub	
	End Class
End Namespace
