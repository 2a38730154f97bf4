Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses
Imports AlneLio.Company.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Module'.
	''' </summary>
	<Serializable()> _
	Public Class ModuleEntity
        Inherits CommonEntityBase

#Region "Nested Classes"
        Public NotInheritable Class MemberNames
            Public Shared ReadOnly Customer As String = "Customer"

            Private Sub New()
            End Sub
        End Class
#End Region

#Region "Class Member Declarations"
        ''' <summary>
        ''' Activation keys. GetModuleType matches on these exact strings, so each key must stay
        ''' unique and must stay in step with GetActivationModule. Changing a key changes which
        ''' module type a stored key resolves to.
        ''' </summary>
        Private Shared Mailer As String = "Activation2Mailer"
        Private Shared Standard As String = "Activation2Standard"
        Private Shared Professional As String = "Activation2Professional"
        Private Shared Network As String = "Activation2Network"
        Private Shared World As String = "Activation2World"
        Private Shared ZipRebrander As String = "ActivationZipRebrander"
        Private Shared FTPRebrander As String = "ActivationPTFRebrander"
        Private Shared PDFRebrander As String = "ActivationPDFRebrander"
        Private Shared PMRebrander As String = "ActivationPMRebrander"
        Private Shared TigerA2E As String = "ActivationTigerA2E"

        ''' <summary>
        ''' Module names returned by GetModuleName. GetModuleType does not recognise these strings.
        ''' </summary>
        Private Shared ModuleMailer As String = "Mailer2"
        Private Shared ModuleStandard As String = "Standard2"
        Private Shared ModuleProfessional As String = "Professional2"
        Private Shared ModuleNetwork As String = "Network2"
        Private Shared ModuleWorld As String = "World2"
        Private Shared ModuleZip As String = "ZipRebrander"
        Private Shared ModulePDF As String = "PDFRebrander"
        Private Shared ModuleFTP As String = "FTPRebrander"
        Private Shared ModulePM As String = "PMRebrander"
        Private Shared ModuleA2E As String = "TigerA2E"

        ''' <summary>
        ''' Members take the default values 0 to 9 in declaration order, so ProfitTigerStandard2 is
        ''' 0 and TigerA2E is 9. Reordering changes those values for anything stored as an integer.
        ''' A new member needs a case in GetActivationModule, GetModuleName and GetModuleType.
        ''' </summary>
        Public Enum ModuleTypes
            ProfitTigerStandard2
            JalraTra2
            ProfitTigerNetwork2
            ProfitTigerWorld2
            ProfitTigerMailer2
            PFDRebrander
            FTPRebrander
            ZipRebrander
            PMRebrander
            TigerA2E
        End Enum

        ''' <summary>
        ''' Maps a module type to its activation key. Every member has a case. A value outside the
        ''' enum, such as CType(10, ModuleTypes), yields an empty string.
        ''' </summary>
        Public Shared Function GetActivationModule(ByVal [value] As ModuleTypes) As String
            Select Case [value]
                Case ModuleTypes.ProfitTigerMailer2
                    Return Mailer
                Case ModuleTypes.ProfitTigerNetwork2
                    Return Network
                Case ModuleTypes.JalraTra2
                    Return Professional
                Case ModuleTypes.ProfitTigerStandard2
                    Return Standard
                Case ModuleTypes.ProfitTigerWorld2
                    Return World
                Case ModuleTypes.FTPRebrander
                    Return FTPRebrander
                Case ModuleTypes.PFDRebrander
                    Return PDFRebrander
                Case ModuleTypes.PMRebrander
                    Return PMRebrander
                Case ModuleTypes.ZipRebrander
                    Return ZipRebrander
                Case ModuleTypes.TigerA2E
                    Return TigerA2E
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>
        ''' Maps a module type to its module name. As in GetActivationModule, a value outside the
        ''' enum yields an empty string.
        ''' </summary>
        Public Shared Function GetModuleName(ByVal [value] As ModuleTypes) As String
            Select Case [value]
                Case ModuleTypes.ProfitTigerMailer2
                    Return ModuleMailer
                Case ModuleTypes.ProfitTigerNetwork2
                    Return ModuleNetwork
                Case ModuleTypes.JalraTra2
                    Return ModuleProfessional
                Case ModuleTypes.ProfitTigerStandard2
                    Return ModuleStandard
                Case ModuleTypes.ProfitTigerWorld2
                    Return ModuleWorld
                Case ModuleTypes.FTPRebrander
                    Return ModuleFTP
                Case ModuleTypes.PFDRebrander
                    Return ModulePDF
                Case ModuleTypes.PMRebrander
                    Return ModulePM
                Case ModuleTypes.ZipRebrander
                    Return ModuleZip
                Case ModuleTypes.TigerA2E
                    Return ModuleA2E
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>
        ''' Inverse of GetActivationModule: GetModuleType(GetActivationModule(t)) returns t for
        ''' every member.
        ''' </summary>
        Public Shared Function GetModuleType(ByVal [value] As String) As ModuleTypes
            ' There is no Case Else, so an unmatched string reaches End Function and returns the
            ' enum default, 0, which is ProfitTigerStandard2. That includes the empty string and
            ' module names such as "Mailer2", so a caller cannot tell an unknown key from a real
            ' Standard2 key.
            Select Case [value]
                Case Mailer
                    Return ModuleTypes.ProfitTigerMailer2
                Case Standard
                    Return ModuleTypes.ProfitTigerStandard2
                Case Professional
                    Return ModuleTypes.JalraTra2
                Case Network
                    Return ModuleTypes.ProfitTigerNetwork2
                Case World
                    Return ModuleTypes.ProfitTigerWorld2
                Case PDFRebrander
                    Return ModuleTypes.PFDRebrander
                Case FTPRebrander
                    Return ModuleTypes.FTPRebrander
                Case ZipRebrander
                    Return ModuleTypes.ZipRebrander
                Case PMRebrander
                    Return ModuleTypes.PMRebrander
                Case TigerA2E
                    Return ModuleTypes.TigerA2E
            End Select
        End Function

        ''' <summary>
        ''' Declared WithEvents so handlers can bind to the customer's events. It stays Nothing
        ''' until it is set through Customer, SetRelatedEntity or deserialization.
        ''' </summary>
        Private WithEvents _customer As CustomerEntity

        ''' <summary>
        ''' Shared by all instances and filled once by the shared constructor.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        ''' <summary>Saves the entity using the given connection string.</summary>
        Public Sub Save(ByVal ConnectionString As String)
            ' VB string equality treats Nothing as equal to "", so a missing connection string
            ' also returns without saving and without raising an error.
            If ConnectionString = "" Then Return
            Using adapter As New DatabaseSpecific.DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                ' True asks the adapter to refetch the entity after the save, so values set by the
                ' database are read back into this entity.
                adapter.SaveEntity(Me, True)
                ' An exception from SaveEntity skips this line, but Using still disposes the
                ' adapter.
                adapter.CloseConnection()
            End Using
        End Sub

        ''' <summary>
        ''' Deletes the entity.
        ''' </summary>
        Public Sub DeleteEntity(ByVal ConnectionString As String)
            ' As in Save, Nothing or an empty connection string returns without deleting anything.
            If ConnectionString = "" Then Return
            Using adapter As New DatabaseSpecific.DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                adapter.DeleteEntity(Me)
                adapter.CloseConnection()
            End Using
        End Sub
#End Region

#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Called only from the shared constructor, so both dictionaries exist before any
            ' instance or shared property reads them.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            ' One empty dictionary is registered per field, keyed by field name, so a lookup by
            ' field name finds an entry even though no custom properties are set.
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ModuleName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("InstallAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("RegisterDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("LastInstallDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Email", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("NextPayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("PurchaseType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("PurchasePrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("MonthlyPurchaseOwed", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DatabaseServer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Website", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ModId", fieldHashtable)
        End Sub
#End Region

#Region "Class Property Declarations"
        ''' <summary>Returns a new instance of the relation factory for this entity.</summary>
        Public Shared ReadOnly Property Relations() As RelationClasses.ModuleRelations
            Get
                ' A new relations object is built on every call.
                Return New RelationClasses.ModuleRelations()
            End Get
        End Property

        ''' <summary>Gets the custom properties for this entity type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Customer'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement2
			Get
				' Prefetches the single customer (many-to-one) whose Email matches this module's
				' Email, and puts it in the Customer property.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.CustomerEntityFactory))), Relations.CustomerEntityUsingEmail, CInt(AlneLio.Company.EntityType.ModuleEntity), CInt(AlneLio.Company.EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)
			End Get
		End Property

        ''' <summary>Gets the custom properties for this entity type</summary>
        ''' <value>The custom properties</value>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
				Return ModuleEntity.CustomProperties
            End Get
        End Property

        ''' <summary>Gets the custom properties for the fields of this entity type.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the custom properties for the fields for this entity type.</summary>
        ''' <value>The custom properties for the fields for this entity type.</value>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
				Return ModuleEntity.FieldsCustomProperties
            End Get
        End Property

        ''' <summary>The ModuleName property of the Entity Module</summary>
        Public Overridable Property [ModuleName]() As String
            Get
                Return CType(GetValue(ModuleFieldIndex.ModuleName, True), String)
            End Get
            Set(ByVal value As String)
				SetValue(ModuleFieldIndex.ModuleName, value)
            End Set
        End Property

		''' <summary>The InstallAmount property of the Entity Module</summary>
		Public Overridable Property [InstallAmount]() As Integer
			Get
				Return CInt(GetValue(ModuleFieldIndex.InstallAmount, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(ModuleFieldIndex.InstallAmount, value)
			End Set
		End Property

		''' <summary>The RegisterDate property of the Entity Module</summary>
		Public Overridable Property [RegisterDate]() As DateTime
			Get
				Return CDate(GetValue(ModuleFieldIndex.RegisterDate, True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(ModuleFieldIndex.RegisterDate, value)
			End Set
		End Property

		''' <summary>The LastInstallDate property of the Entity Module</summary>
		Public Overridable Property [LastInstallDate]() As DateTime
			Get
				Return CDate(GetValue(ModuleFieldIndex.LastInstallDate, True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(ModuleFieldIndex.LastInstallDate, value)
			End Set
		End Property

		''' <summary>The Email property of the Entity Module</summary>
		Public Overridable Property [Email]() As String
			Get
				Return CType(GetValue(ModuleFieldIndex.Email, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(ModuleFieldIndex.Email, value)
			End Set
		End Property

		''' <summary>The NextPayment property of the Entity Module</summary>
		Public Overridable Property [NextPayment]() As DateTime
			Get
				Return CDate(GetValue(ModuleFieldIndex.NextPayment, True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(ModuleFieldIndex.NextPayment, value)
			End Set
		End Property

		''' <summary>The PurchaseType property of the Entity Module</summary>
		Public Overridable Property [PurchaseType]() As String
			Get
				Return CType(GetValue(ModuleFieldIndex.PurchaseType, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(ModuleFieldIndex.PurchaseType, value)
			End Set
		End Property

		''' <summary>The PurchasePrice property of the Entity Module</summary>
		Public Overridable Property [PurchasePrice]() As Decimal
			Get
				Return CDec(GetValue(ModuleFieldIndex.PurchasePrice, True))
			End Get
			Set(ByVal value As Decimal)
				SetValue(ModuleFieldIndex.PurchasePrice, value)
			End Set
		End Property

		''' <summary>The MonthlyPurchaseOwed property of the Entity Module</summary>
		Public Overridable Property [MonthlyPurchaseOwed]() As Decimal
			Get
				Return CDec(GetValue(ModuleFieldIndex.MonthlyPurchaseOwed, True))
			End Get
			Set(ByVal value As Decimal)
				SetValue(ModuleFieldIndex.MonthlyPurchaseOwed, value)
			End Set
		End Property

		''' <summary>The DatabaseServer property of the Entity Module</summary>
		Public Overridable Property [DatabaseServer]() As String
			Get
				Return CType(GetValue(ModuleFieldIndex.DatabaseServer, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(ModuleFieldIndex.DatabaseServer, value)
			End Set
		End Property

		''' <summary>The Website property of the Entity Module</summary>
		Public Overridable Property [Website]() As String
			Get
				Return CType(GetValue(ModuleFieldIndex.Website, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(ModuleFieldIndex.Website, value)
			End Set
		End Property

		''' <summary>The ModId property of the Entity Module</summary>
		Public Overridable Property [ModId]() As System.Guid
			Get
				Dim __value As Object = GetValue(ModuleFieldIndex.ModId, True)
				' Guid is a value type, so returning Nothing gives Guid.Empty when the field holds
				' no value.
				If __value Is Nothing Then
					Return Nothing
				Else
					Return CType(__value, System.Guid)
				End If
			End Get
			Set(ByVal value As System.Guid)
				SetValue(ModuleFieldIndex.ModId, value)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CustomerEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return _customer
			End Get
			Set(ByVal value As CustomerEntity)
				' During deserialization the link is restored directly, without going through the
				' customer.
				If IsDeserializing Then
					SetupSyncCustomer(value)
				Else
					' Clearing goes through the current customer so its side of the relation is
					' unset too. With no current customer this does nothing.
					If value Is Nothing Then
						If _customer IsNot Nothing Then
							_customer.UnsetRelatedEntity(Me, "Module")
						End If
					Else
						' Setting goes through the customer, which is told this entity sits on its
						' "Module" side. _customer is not assigned directly here.
						value.SetRelatedEntity(Me, "Module")
					End If
				End If
			End Set
		End Property

        <System.Xml.Serialization.XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' Module is not part of an inheritance hierarchy and is never a subtype.
                Return InheritanceHierarchyType.None
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
				Return False
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CType(EntityType.ModuleEntity, Integer)
            End Get
        End Property
#End Region

#Region "Class Constructors"
        ''' <summary>
        ''' Runs once before the type is first used, so the custom property dictionaries are always
        ''' set up before any constructor or shared property runs.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

		''' <summary>Creates a new ModuleEntity.</summary>
		Public Sub New()
			MyBase.New("ModuleEntity")

			' most of the code here is in InitClassEmpty, so it can be called from various constructors.
			InitClassEmpty(Nothing, CreateFields())
		End Sub

        ''' <summary>Creates a new ModuleEntity which will use the passed instance of IEntityFields2 as its fields during the lifetime of the entity.</summary>
        ''' <param name="fields">IEntityFields2 instance which the entity will use as its fields.</param>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("ModuleEntity")
            SetName("ModuleEntity")

            ' The passed fields object is used as it is rather than a new one being created.
            ' ModuleEntityFactory.Create(fields) builds entities this way.
            InitClassEmpty(Nothing, fields)
        End Sub

		''' <summary>Creates a new ModuleEntity</summary>
		''' <param name="validator">The IValidator instance to call inside IsValid() and Validate()</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ModuleEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>Creates a new ModuleEntity</summary>
		Public Sub New(ByVal modId As System.Guid)
			MyBase.New("ModuleEntity")

			InitClassEmpty(Nothing, CreateFields())
			' ModId can only be assigned after InitClassEmpty, because that is where the field set
			' is installed.
			Me.ModId = modId
		End Sub

		''' <summary>Creates a new ModuleEntity</summary>
		''' <param name="validator">The IValidator instance to call inside IsValid() and Validate()</param>
		Public Sub New(ByVal modId As System.Guid, ByVal validator As IValidator)
			MyBase.New("ModuleEntity")

			InitClassEmpty(validator, CreateFields())
			Me.ModId = modId
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' This must use the same condition as GetObjectData. The "_customer" entry is written
			' only when optimization is not Fast, so reading it in Fast mode would fail.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
				If _customer IsNot Nothing Then
					' Event handlers are not serialized, so the AfterSave subscription to the
					' customer is attached again here.
					AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
				End If
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

#End Region

        ''' <summary>Performs a desync setup of the specified FK fields based on their related entity properties. Required during serialization of Entities.</summary>
        ''' <param name="fieldIndex">Field index of the FK field of which the related entity has to be set.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' Email is the FK to Customer. Changing it detaches the loaded customer and signals
            ' that customer, but leaves the Email value just set in place.
            Select Case CType(fieldIndex, ModuleFieldIndex)
                Case ModuleFieldIndex.Email
                    DesetupSyncCustomer(True, False)
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Customer"
					' Only "Customer" is handled. Any other property name is ignored without
					' error.
					Me.Customer = CType(entity, CustomerEntity)
			End Select
        End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfReferences As Integer = 0
			Select Case propertyName
				Case Nothing
					Return numberOfReferences > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
        End Function

        ''' <summary>Sets the related entity property to the entity specified. For internal use only.</summary>
        ''' <param name="relatedEntity">Entity to set as an related entity</param>
        ''' <param name="fieldName">Name of the field mapped onto the property of the related entity to set</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Only "Customer" is handled. Any other field name is ignored.
			Select Case fieldName
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
        End Sub

        ''' <summary>Unsets the related entity property for the entity specified. For internal use only.</summary>
        ''' <param name="relatedEntity">Entity to remove as a related entity</param>
        ''' <param name="fieldName">Name of the field mapped onto the property of the related entity to unset</param>
        ''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Customer"
					' The customer started this unset, so it is not signalled back. The Email FK
					' field is reset.
					DesetupSyncCustomer(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
        End Sub

        ''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' No entity depends on a module, so this list is always empty.
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' The customer is listed as something this module depends on, so a recursive save can
            ' store it before the module whose Email refers to it.
            Dim toReturn As New List(Of IEntity2)()
            If _customer IsNot Nothing Then
                toReturn.Add(_customer)
            End If
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As New List(Of IEntityCollection2)()
            Return toReturn
        End Function

        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim relatedEntityValue As IEntity2 = Nothing
                ' An entity marked for deletion serializes no customer. The key is still written,
                ' so the deserializing constructor always finds it.
                If Not MarkedForDeletion Then
                    relatedEntityValue = _customer
                End If
                info.AddValue("_customer", relatedEntityValue)
            End If
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ModuleFieldIndex) As Boolean
            Return Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ModuleFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

		''' <summary>Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Unhooks the property-changed handler and the relation, with Email as the FK field.
			' _customer is cleared only afterwards, because this call needs the current instance.
			PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingEmail, True, signalRelatedEntity, "Module", resetFKFields, New Integer() {CInt(ModuleFieldIndex.Email)})
			_customer = Nothing
		End Sub

		''' <summary>Sets the sync logic for member _customer</summary>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity2)
			' The previous customer is released first, with signalling and FK reset, so no old
			' handler or back-reference stays attached when the new one is set.
			DesetupSyncCustomer(True, True)
			_customer = CType(relatedEntity, CustomerEntity)

			PerformSetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingEmail, True, New String() {})
		End Sub

        ''' <summary>Handles property change events of properties in a related entity.</summary>
        Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub

		''' <summary>Gets all relations of the ModuleEntity.</summary>
		''' <returns>A list of all relations of this entity.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New RelationClasses.ModuleRelations().GetAllRelations()
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket instance filled with the object defining the Relation between the entity and field passed</summary>
        Public Overridable Function GetRelationInfoCustomer() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Filters on the current Email value, which can differ from the stored value if Email
			' was changed and not yet saved.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(CustomerFields.Email, Nothing, ComparisonOperator.Equal, Me.Email))
			Return bucket
        End Function

		''' <summary>Creates the fields used for this type using the EntityFieldsFactory.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ModuleEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.ModuleEntityFactory))
		End Function

        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
        End Sub

        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Creates a dictionary containing the currently set related entities to this entity. The dictionary contains as key the ORM ns name of the field mapped onto the related entities and as value the related entities (IEntity2 instances), which are set increasing the internal ref count. If there are no related entities, an empty dictionary is returned. Unset (NULL) related entities aren't returned.</summary>
        ''' <returns>A newly allocated dictionary.</returns>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            toReturn.Add("Customer", _customer)
            Return toReturn
        End Function

        ''' <summary>Adds internal references, which point directly to the instance of an IEntityCore they refer to, to the ActiveContext.</summary>
		''' <remarks>For entities mapped by relations as a one-to-one projection, it sets the ActiveContext on the related entity, if set.</remarks>
        Protected Overrides Sub AddInternalsToContext()
			If _customer IsNot Nothing Then
				' The customer joins the same context as this entity.
				_customer.ActiveContext = Me.ActiveContext
			End If
		End Sub

        ''' <summary>Initializes the internal members</summary>
		Protected Overridable Sub InitClassMembers()
			' Reset before dependency injection, so injected code starts with no related customer.
			_customer = Nothing

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

        ''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validator">The validator object for this ModuleEntity</param>
        ''' <param name="fields">Fields of this entity</param>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' OnInitializing runs before anything is set. OnInitialized runs only after the
			' fields, IsNew, the validator and the members are in place.
			OnInitializing()

			Me.Fields = fields

			' Every constructor that goes through here starts a new, unsaved entity, including
			' those given a ModId.
			Me.IsNew = True

			Me.Validator = validator
			InitClassMembers()

			OnInitialized()
		End Sub
    End Class
End Namespace
