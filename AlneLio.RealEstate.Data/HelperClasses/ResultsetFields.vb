Imports System
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' With ISerializable, formatters write through GetObjectData and read through the protected
	''' (info, context) constructor. The "_amountFields" and "_fields" keys must stay identical in
	''' both places.
	''' </summary>
	<Serializable()> _
	Public Class ResultsetFields
		Inherits EntityFields2
		Implements ISerializable

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		''' <param name="amountFields">Amount of fields.</param>
		Public Sub New(ByVal amountFields As Integer)
			' Both constructors pass InheritanceInfoProviderSingleton.GetInstance() and Nothing to
			' the base in the same way, so a deserialized instance is built like a new one.
			MyBase.New(amountFields, InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Sub

		''' <summary>Protected CTOR for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The slot count is read before the field list because MyBase.New must be the first
			' statement in a Visual Basic constructor. The base set is therefore sized from
			' "_amountFields" before any field is put back. If the key is missing,
			' SerializationInfo throws a SerializationException.
			MyBase.New(info.GetInt32("_amountFields"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
			' The key and the requested type ArrayList must match what GetObjectData writes. A
			' missing "_fields" entry throws a SerializationException, and a value of another type
			' makes the DirectCast throw an InvalidCastException.
			Dim fields As ArrayList = DirectCast(info.GetValue("_fields", GetType(ArrayList)), ArrayList)
			Dim i As Integer = 0
			' The loop assumes the list holds no more entries than "_amountFields". GetObjectData
			' keeps that true by writing both values from the same Count.
			For i = 0 To fields.Count - 1
				' Stored field i goes back into slot i, so columns keep their order across a round
				' trip. The loop does not run when the list is empty, so an empty set is rebuilt
				' with no slots filled.
				Me(i) = DirectCast(fields(i), IEntityField2)
			Next i
		End Sub

		Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
			' The count is stored as its own value so the deserialization constructor can size the
			' base set before it reads the list. It must describe the same number of entries that
			' go into "_fields".
			info.AddValue("_amountFields", Me.Count)
			' The capacity is set to Count so the list never has to grow while it is filled.
			Dim fields As ArrayList = New ArrayList(Me.Count)
			Dim i As Integer = 0
			For i = 0 To Me.Count - 1
				' List position i holds slot i. The deserialization constructor relies on this
				' order to put each field back into the same column.
				fields.Add(Me(i))
			Next i
			' It is stored with the declared type ArrayList, which is the type the deserialization
			' constructor asks for when it calls GetValue.
			info.AddValue("_fields", fields, GetType(ArrayList))
		End Sub

		''' <summary>Defines the field object given as a resultset field (the form the typed lists call).</summary>
		Public Sub DefineField(ByVal fieldToDefine As IEntityField2, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			MyBase.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ActivationFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The three-argument form calls the five-argument ActivationFieldIndex overload
			' directly, not through the four-argument one. The aggregate default is therefore
			' written in two places, and both must change together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ActivationFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted, to AggregateFunction.None. The caller's entity
			' alias passes through unchanged, so this ActivationFieldIndex column is never
			' aggregated.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ActivationFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is required here. These DefineField members are declared without Overloads,
			' so Visual Basic treats them as Shadows and they hide every base DefineField by name.
			' Only the IEntityField2 overload above passes a field object on to the base.
			' EntityFieldFactory.Create builds the field from the ActivationFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As AgentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an AgentFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As AgentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for AgentFieldIndex. The entity alias passes through
			' unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As AgentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every AgentFieldIndex overload ends here. EntityFieldFactory.Create builds the field
			' from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As AppinfoFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument AppinfoFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As AppinfoFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' An AppinfoFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As AppinfoFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the AppinfoFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As AreaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument AreaFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As AreaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this AreaFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As AreaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' AreaFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As AreacostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an AreacostestimateFieldIndex field falls back
			' to String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As AreacostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for AreacostestimateFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As AreacostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every AreacostestimateFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ArearepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ArearepairestimateFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ArearepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' An ArearepairestimateFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ArearepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ArearepairestimateFieldIndex value
			' by EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BirdogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument BirdogFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BirdogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this BirdogFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BirdogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' BirdogFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a BuyerFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for BuyerFieldIndex. The entity alias passes through
			' unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every BuyerFieldIndex overload ends here. EntityFieldFactory.Create builds the field
			' from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerareaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument BuyerareaFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerareaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A BuyerareaFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerareaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the BuyerareaFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument BuyerChartFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' BuyerChartFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' BuyerChartFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyercriteriaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a BuyercriteriaFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyercriteriaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for BuyercriteriaFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyercriteriaFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every BuyercriteriaFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument BuyerofferFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A BuyerofferFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the BuyerofferFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument BuyerReportFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' BuyerReportFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As BuyerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' BuyerReportFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As CalllogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a CalllogFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As CalllogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for CalllogFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As CalllogFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every CalllogFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ChartFieldIndex overload. Both places need
			' changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A ChartFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ChartFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ComparableChartFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' ComparableChartFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ComparableChartFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparablepropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a ComparablepropertyFieldIndex field falls
			' back to String.Empty and AggregateFunction.None. It reaches the five-argument
			' overload directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparablepropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for ComparablepropertyFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparablepropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every ComparablepropertyFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ComparableReportFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A ComparableReportFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ComparableReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ComparableReportFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ContactFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' ContactFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ContactFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactlocationsFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a ContactlocationsFieldIndex field falls back
			' to String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactlocationsFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for ContactlocationsFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactlocationsFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every ContactlocationsFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ContactreminderFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A ContactreminderFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ContactreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ContactreminderFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ContractorFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ContractorFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ContractorFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' ContractorFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ContractorFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ContractorFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As DocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a DocumentFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As DocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for DocumentFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As DocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every DocumentFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument DoorknockerFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A DoorknockerFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the DoorknockerFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument DoorknockerscheduleFieldIndex overload directly and
			' skips the four-argument one. The defaults here must be kept in step with those
			' below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' DoorknockerscheduleFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As DoorknockerscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' DoorknockerscheduleFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As EmailaccountFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an EmailaccountFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As EmailaccountFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for EmailaccountFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As EmailaccountFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every EmailaccountFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As EmploymentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument EmploymentFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As EmploymentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' An EmploymentFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As EmploymentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the EmploymentFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As EnvelopeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument EnvelopeFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As EnvelopeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' EnvelopeFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As EnvelopeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' EnvelopeFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As EstimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an EstimateFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As EstimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for EstimateFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As EstimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every EstimateFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As FileFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument FileFieldIndex overload. Both places need
			' changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As FileFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A FileFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As FileFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the FileFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As HardMoneyScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument HardMoneyScriptFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As HardMoneyScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' HardMoneyScriptFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As HardMoneyScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' HardMoneyScriptFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As InvestmentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an InvestmentFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As InvestmentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for InvestmentFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As InvestmentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every InvestmentFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LandlordBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument LandlordBuyerScriptFieldIndex overload.
			' Both places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LandlordBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A LandlordBuyerScriptFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LandlordBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the LandlordBuyerScriptFieldIndex value
			' by EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LayoutFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument LayoutFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LayoutFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this LayoutFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LayoutFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' LayoutFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a LenderFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for LenderFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every LenderFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument LenderChartFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A LenderChartFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the LenderChartFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument LenderReportFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' LenderReportFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LenderReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' LenderReportFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LettercampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a LettercampaignFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LettercampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for LettercampaignFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LettercampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every LettercampaignFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterrecipientFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument LetterrecipientFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterrecipientFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A LetterrecipientFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterrecipientFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the LetterrecipientFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument LetterscheduleFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' LetterscheduleFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LetterscheduleFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' LetterscheduleFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LettertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a LettertemplateFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LettertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for LettertemplateFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LettertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every LettertemplateFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LienFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument LienFieldIndex overload. Both places need
			' changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LienFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A LienFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LienFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the LienFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LoandocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument LoandocumentFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LoandocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' LoandocumentFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LoandocumentFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' LoandocumentFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As LoanpacketFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a LoanpacketFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As LoanpacketFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for LoanpacketFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As LoanpacketFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every LoanpacketFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument MailcampaignFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A MailcampaignFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the MailcampaignFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignletterFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument MailcampaignletterFieldIndex overload directly and
			' skips the four-argument one. The defaults here must be kept in step with those
			' below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignletterFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' MailcampaignletterFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As MailcampaignletterFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' MailcampaignletterFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As MarketingFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a MarketingFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As MarketingFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for MarketingFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As MarketingFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every MarketingFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument MaterialFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A MaterialFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the MaterialFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialpictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument MaterialpictureFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialpictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' MaterialpictureFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As MaterialpictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' MaterialpictureFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a NoteFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for NoteFieldIndex. The entity alias passes through
			' unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every NoteFieldIndex overload ends here. EntityFieldFactory.Create builds the field
			' from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument NoteBuyerScriptFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A NoteBuyerScriptFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As NoteBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the NoteBuyerScriptFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As OfferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument OfferFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As OfferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this OfferFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As OfferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' OfferFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As OffertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, an OffertemplateFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As OffertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for OffertemplateFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As OffertemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every OffertemplateFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As OwnerFinanceBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument OwnerFinanceBuyerScriptFieldIndex overload.
			' Both places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As OwnerFinanceBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' An OwnerFinanceBuyerScriptFieldIndex column defined through this overload always
			' gets AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As OwnerFinanceBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the OwnerFinanceBuyerScriptFieldIndex
			' value by EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PrivateLenderScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument PrivateLenderScriptFieldIndex overload directly and
			' skips the four-argument one. The defaults here must be kept in step with those
			' below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PrivateLenderScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' PrivateLenderScriptFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PrivateLenderScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' PrivateLenderScriptFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a PropertyFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for PropertyFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every PropertyFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertybuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument PropertybuyerFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertybuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A PropertybuyerFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertybuyerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the PropertybuyerFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument PropertyChartFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' PropertyChartFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' PropertyChartFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a PropertycomparableFieldIndex field falls
			' back to String.Empty and AggregateFunction.None. It reaches the five-argument
			' overload directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for PropertycomparableFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every PropertycomparableFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument PropertycostestimateFieldIndex overload.
			' Both places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A PropertycostestimateFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertycostestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the PropertycostestimateFieldIndex
			' value by EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyleadFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument PropertyleadFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyleadFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' PropertyleadFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyleadFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' PropertyleadFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyownerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a PropertyownerFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyownerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for PropertyownerFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyownerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every PropertyownerFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertypictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument PropertypictureFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertypictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A PropertypictureFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertypictureFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the PropertypictureFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument PropertyreminderFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' PropertyreminderFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyreminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' PropertyreminderFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyrepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a PropertyrepairestimateFieldIndex field falls
			' back to String.Empty and AggregateFunction.None. It reaches the five-argument
			' overload directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyrepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for PropertyrepairestimateFieldIndex. The entity
			' alias passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyrepairestimateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every PropertyrepairestimateFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument PropertyReportFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A PropertyReportFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertyReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the PropertyReportFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertytrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument PropertytrusteeFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertytrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' PropertytrusteeFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PropertytrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' PropertytrusteeFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchaseofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a PurchaseofferFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchaseofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for PurchaseofferFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchaseofferFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every PurchaseofferFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchasetemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument PurchasetemplateFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchasetemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A PurchasetemplateFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As PurchasetemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the PurchasetemplateFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument RehabBuyerScriptFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' RehabBuyerScriptFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' RehabBuyerScriptFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a RehabReportFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for RehabReportFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RehabReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every RehabReportFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ReminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ReminderFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ReminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A ReminderFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ReminderFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ReminderFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument RepairFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this RepairFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' RepairFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairbidFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a RepairbidFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairbidFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for RepairbidFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairbidFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every RepairbidFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairmaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument RepairmaterialFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairmaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A RepairmaterialFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RepairmaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the RepairmaterialFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ReportFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this ReportFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ReportFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ResidenceFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a ResidenceFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ResidenceFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for ResidenceFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ResidenceFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every ResidenceFieldIndex overload ends here. EntityFieldFactory.Create builds the
			' field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As RetailBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument RetailBuyerScriptFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As RetailBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A RetailBuyerScriptFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As RetailBuyerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the RetailBuyerScriptFieldIndex value
			' by EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ScriptFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this ScriptFieldIndex
			' column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ScriptFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SelectiontypeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a SelectiontypeFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SelectiontypeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for SelectiontypeFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SelectiontypeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every SelectiontypeFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument SellerFieldIndex overload. Both places need
			' changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A SellerFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the SellerFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument SellerChartFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' SellerChartFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerChartFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' SellerChartFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a SellerReportFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for SellerReportFieldIndex. The entity alias passes
			' through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerReportFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every SellerReportFieldIndex overload ends here. EntityFieldFactory.Create builds
			' the field from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument SellerScriptFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A SellerScriptFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SellerScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the SellerScriptFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SellingtemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument SellingtemplateFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SellingtemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' SellingtemplateFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SellingtemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' SellingtemplateFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalecomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a ShortsalecomparableFieldIndex field falls
			' back to String.Empty and AggregateFunction.None. It reaches the five-argument
			' overload directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalecomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for ShortsalecomparableFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalecomparableFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every ShortsalecomparableFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaleformFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument ShortsaleformFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaleformFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A ShortsaleformFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaleformFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the ShortsaleformFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalerequirementFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument ShortsalerequirementFieldIndex overload directly and
			' skips the four-argument one. The defaults here must be kept in step with those
			' below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalerequirementFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' ShortsalerequirementFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsalerequirementFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' ShortsalerequirementFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaletemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a ShortsaletemplateFieldIndex field falls back
			' to String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaletemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for ShortsaletemplateFieldIndex. The entity alias
			' passes through unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As ShortsaletemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every ShortsaletemplateFieldIndex overload ends here. EntityFieldFactory.Create
			' builds the field from the index, and the position, aliases and aggregate pass on
			' unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SupplierFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument SupplierFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SupplierFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A SupplierFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SupplierFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the SupplierFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As SuppliermaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument SuppliermaterialFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As SuppliermaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' SuppliermaterialFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As SuppliermaterialFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' SuppliermaterialFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As TeamFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a TeamFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As TeamFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for TeamFieldIndex. The entity alias passes through
			' unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As TeamFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every TeamFieldIndex overload ends here. EntityFieldFactory.Create builds the field
			' from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As TemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument TemplateFieldIndex overload. Both places
			' need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As TemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A TemplateFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As TemplateFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the TemplateFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As TrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument TrusteeFieldIndex overload directly and skips the
			' four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As TrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' TrusteeFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As TrusteeFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' TrusteeFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As UserFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' Without an entity alias or aggregate, a UserFieldIndex field falls back to
			' String.Empty and AggregateFunction.None. It reaches the five-argument overload
			' directly, not the four-argument one.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As UserFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' Only the aggregate is defaulted for UserFieldIndex. The entity alias passes through
			' unchanged to the five-argument overload.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As UserFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' Every UserFieldIndex overload ends here. EntityFieldFactory.Create builds the field
			' from the index, and the position, aliases and aggregate pass on unchanged.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As UserpermissionFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' The defaults String.Empty and AggregateFunction.None are written out again here
			' rather than taken from the four-argument UserpermissionFieldIndex overload. Both
			' places need changing together.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As UserpermissionFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' A UserpermissionFieldIndex column defined through this overload always gets
			' AggregateFunction.None. The five-argument form is needed to aggregate it.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As UserpermissionFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' The field handed to the base is created from the UserpermissionFieldIndex value by
			' EntityFieldFactory.Create. This class keeps nothing of its own about it.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		Public Sub DefineField(ByVal fieldToDefine As WorkEquityScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String)
			' This calls the five-argument WorkEquityScriptFieldIndex overload directly and skips
			' the four-argument one. The defaults here must be kept in step with those below.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, String.Empty, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		Public Sub DefineField(ByVal fieldToDefine As WorkEquityScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String)
			' The caller's entity alias is kept and the aggregate is fixed to
			' AggregateFunction.None, so no aggregate function is applied to this
			' WorkEquityScriptFieldIndex column.
			Me.DefineField(fieldToDefine, indexInResultset, fieldAlias, entityAlias, AggregateFunction.None)
		End Sub

		''' <summary>
		''' Defines the field as a resultset field. Use in the code to further initialize some resultset fields provided in the source code in projects, for custom resultsets.
		''' </summary>
		''' <param name="fieldToDefine">Field to define.</param>
		''' <param name="indexInResultset">Index in resultset.</param>
		''' <param name="fieldAlias">Alias of the field.</param>
		''' <param name="entityAlias">The entityalias to use, if any</param>
		''' <param name="aggregateFunctionToApply">Aggregate function to apply to the specified field</param>
		Public Sub DefineField(ByVal fieldToDefine As WorkEquityScriptFieldIndex, ByVal indexInResultset As Integer, ByVal fieldAlias As String, ByVal entityAlias As String, ByVal aggregateFunctionToApply As AggregateFunction)
			' MyBase is needed because the DefineField overloads of this class shadow the base
			' ones by name. The field comes from EntityFieldFactory.Create for the given
			' WorkEquityScriptFieldIndex value.
			MyBase.DefineField(EntityFieldFactory.Create(fieldToDefine), indexInResultset, fieldAlias, entityAlias, aggregateFunctionToApply)
		End Sub
	End Class
End Namespace
