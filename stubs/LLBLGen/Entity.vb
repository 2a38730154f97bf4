' Stand-in for the LLBLGen Pro runtime (SD.LLBLGen.Pro.ORMSupportClasses): the entity base class
' (EntityBase2), the entity factory base and cache, and the XML form of an entity graph.
' Written from how this program's generated and hand-written code calls them.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Runtime.Serialization
Imports System.Xml

Namespace SD.LLBLGen.Pro.ORMSupportClasses

    Public Interface IEntity2
        Inherits INotifyPropertyChanged
        Property Fields As IEntityFields2
        Property IsNew As Boolean
        Property IsDirty As Boolean
        ReadOnly Property LLBLGenProEntityName As String
        ReadOnly Property PrimaryKeyFields As List(Of IEntityField2)
        Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
    End Interface

    <Serializable()>
    Public MustInherit Class EntityBase2
        Implements IEntity2, ISerializable, IDataErrorInfo

        Private _name As String = ""
        Private _fields As IEntityFields2
        Private _isNew As Boolean = True
        <NonSerialized()> Private _syncs As New List(Of SyncInfo)
        <NonSerialized()> Private _defaults As ITypeDefaultValue

        Private Class SyncInfo
            Public Related As EntityBase2
            Public Relation As IEntityRelation
            Public Handler As PropertyChangedEventHandler
        End Class

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Public Event AfterSave As EventHandler

#Region "Construction"
        Protected Sub New()
        End Sub
        Protected Sub New(name As String)
            _name = name
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            _name = info.GetString("_name")
            _isNew = info.GetBoolean("_isNew")
            Dim f = CreateEntityFactory()
            If f IsNot Nothing Then _fields = f.CreateFields()
            Dim values = DirectCast(info.GetValue("_values", GetType(Object())), Object())
            If _fields IsNot Nothing Then
                For i As Integer = 0 To Math.Min(values.Length, _fields.Count) - 1
                    _fields(i).CurrentValue = values(i)
                    _fields(i).DbValue = values(i)
                Next
                _fields.State = If(_isNew, EntityState.New, EntityState.Fetched)
            End If
        End Sub
        Public Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("_name", _name)
            info.AddValue("_isNew", _isNew)
            Dim values(If(_fields Is Nothing, 0, _fields.Count) - 1) As Object
            For i As Integer = 0 To values.Length - 1
                values(i) = _fields(i).CurrentValue
            Next
            info.AddValue("_values", values)
        End Sub
        Protected Sub FixupDeserialization(fieldInfoProvider As IFieldInfoProvider)
        End Sub
        Protected Sub SetName(name As String)
            _name = name
        End Sub
        Protected Overridable Sub OnInitializing()
        End Sub
        Protected Overridable Sub OnInitialized()
        End Sub
        Protected Overridable Sub OnInitClassMembersComplete()
        End Sub
        Protected Overridable Sub PerformDependencyInjection()
        End Sub
        Protected ReadOnly Property IsDeserializing As Boolean
            Get
                ' In this stub this is always False, even while the serialization constructor is
                ' running. LLBLGen Pro instead reports True while an entity is being rebuilt from
                ' serialized data.
                Return False
            End Get
        End Property
#End Region

#Region "State"
        <Browsable(False)>
        Public Overridable Property Fields As IEntityFields2 Implements IEntity2.Fields
            Get
                Return _fields
            End Get
            Set(value As IEntityFields2)
                _fields = value
            End Set
        End Property
        <Browsable(False)>
        Public Property IsNew As Boolean Implements IEntity2.IsNew
            Get
                Return _isNew
            End Get
            Set(value As Boolean)
                _isNew = value
            End Set
        End Property
        ''' <summary>True when a field was set or its value differs from the one last read or saved.</summary>
        <Browsable(False)>
        Public Property IsDirty As Boolean Implements IEntity2.IsDirty
            Get
                If _fields Is Nothing Then Return False
                If _fields.IsDirty Then Return True
                For i As Integer = 0 To _fields.Count - 1
                    If FieldChanged(_fields(i)) Then Return True
                Next
                Return False
            End Get
            Set(value As Boolean)
                _fields.IsDirty = value
            End Set
        End Property
        Friend Shared Function FieldChanged(f As IEntityField2) As Boolean
            Return f.IsChanged OrElse Not ValuesEqual(f.CurrentValue, f.DbValue)
        End Function
        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            Dim an = a Is Nothing OrElse TypeOf a Is DBNull, bn = b Is Nothing OrElse TypeOf b Is DBNull
            If an OrElse bn Then Return an AndAlso bn
            If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return DirectCast(a, Byte()).SequenceEqual(DirectCast(b, Byte()))
            Return a.Equals(b)
        End Function
        <Browsable(False)>
        Public Property Validator As IValidator
        <Browsable(False)>
        Public Property MarkedForDeletion As Boolean
        <Browsable(False)>
        Public Property ActiveContext As Context
        <Browsable(False)>
        Public ReadOnly Property LLBLGenProEntityName As String Implements IEntity2.LLBLGenProEntityName
            Get
                Return _name
            End Get
        End Property
        <Browsable(False)>
        Public Overridable ReadOnly Property LLBLGenProEntityTypeValue As Integer
            Get
                Return 0
            End Get
        End Property
        <Browsable(False)>
        Protected Overridable ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property
        <Browsable(False)>
        Protected Overridable ReadOnly Property LLBLGenProIsSubType As Boolean
            Get
                Return False
            End Get
        End Property
        <Browsable(False)>
        Public ReadOnly Property PrimaryKeyFields As List(Of IEntityField2) Implements IEntity2.PrimaryKeyFields
            Get
                Return _fields.PrimaryKeyFields
            End Get
        End Property
        <Browsable(False)>
        Public Overridable ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
            Get
                Return New Dictionary(Of String, String)
            End Get
        End Property
        <Browsable(False)>
        Public Overridable ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return New Dictionary(Of String, Dictionary(Of String, String))
            End Get
        End Property
        ''' <summary>Fetched entities are equal when they are of one hierarchy and have the same primary key.</summary>
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim o = TryCast(obj, EntityBase2)
            If o Is Me Then Return True
            If o Is Nothing OrElse _isNew OrElse o.IsNew OrElse _fields Is Nothing OrElse o.Fields Is Nothing Then Return False
            Dim m = Registry.Find(_name), om = Registry.Find(o.LLBLGenProEntityName)
            If m Is Nothing OrElse om Is Nothing OrElse m.Root IsNot om.Root Then Return False
            Dim pk = m.Root.OwnPk()
            Return pk.Count > 0 AndAlso pk.All(Function(f) ValuesEqual(_fields(f.Name).CurrentValue, o.Fields(f.Name).CurrentValue))
        End Function
        Public Overrides Function GetHashCode() As Integer
            Dim m = Registry.Find(_name)
            Return If(m Is Nothing, 0, m.Root.Name.GetHashCode())
        End Function
        Friend Function Factory() As IEntityFactory2
            Return CreateEntityFactory()
        End Function
        Friend Sub RaiseAfterSave()
            RaiseEvent AfterSave(Me, EventArgs.Empty)
        End Sub
#End Region

#Region "Field values"
        Protected Function GetValue(fieldIndex As Integer, returnDefaultIfNull As Boolean) As Object
            Dim f = _fields(fieldIndex)
            Dim v = f.CurrentValue
            If (v Is Nothing OrElse TypeOf v Is DBNull) Then
                If Not returnDefaultIfNull Then Return Nothing
                If _defaults Is Nothing Then _defaults = CreateTypeDefaultValueProvider()
                Return If(_defaults Is Nothing, Nothing, _defaults.DefaultValue(f.DataType))
            End If
            Return v
        End Function
        Protected Function SetValue(fieldIndex As Integer, value As Object) As Boolean
            Dim f = _fields(fieldIndex)
            If f.DataType IsNot Nothing AndAlso value IsNot Nothing AndAlso Not f.DataType.IsInstanceOfType(value) AndAlso TypeOf value Is IConvertible Then
                value = Convert.ChangeType(value, If(Nullable.GetUnderlyingType(f.DataType), f.DataType), CultureInfo.CurrentCulture)
            End If
            If ValuesEqual(f.CurrentValue, value) Then Return False
            f.CurrentValue = value
            f.IsChanged = True
            _fields.IsDirty = True
            If f.IsForeignKey Then PerformDesyncSetupFKFieldChange(fieldIndex)
            OnPropertyChanged(f.Name)
            Return True
        End Function
        Protected Function CheckIfCurrentFieldValueIsNull(fieldIndex As Integer) As Boolean
            Return _fields(fieldIndex).IsNull
        End Function
        Protected Overridable Sub OnPropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
        Protected Overridable Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return Nothing
        End Function
        Protected Overridable Function CreateEntityFactory() As IEntityFactory2
            Return Nothing
        End Function
        Protected Overridable Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
        End Sub
#End Region

#Region "Related entities"
        Protected Overridable Function CheckOneWayRelations(propertyName As String) As Boolean
            Return False
        End Function
        Public Overridable Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
        End Sub
        Public Overridable Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String) Implements IEntity2.SetRelatedEntity
        End Sub
        Public Overridable Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
        End Sub
        Public Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
            UnsetRelatedEntity(relatedEntity, fieldName, True)
        End Sub
        Protected Overridable Sub OnRelatedEntitySet(relatedEntity As IEntity2, fieldName As String)
        End Sub
        Protected Overridable Sub OnRelatedEntityUnset(relatedEntity As IEntity2, fieldName As String)
        End Sub
        Public Overridable Function GetDependingRelatedEntities() As List(Of IEntity2)
            Return New List(Of IEntity2)
        End Function
        Public Overridable Function GetDependentRelatedEntities() As List(Of IEntity2)
            Return New List(Of IEntity2)
        End Function
        Public Overridable Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Return New List(Of IEntityCollection2)
        End Function
        Public Overridable Function GetRelatedData() As Dictionary(Of String, Object)
            Return New Dictionary(Of String, Object)
        End Function
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Return New List(Of IEntityRelation)
        End Function
        Public Overridable Function GetInheritanceInfo() As IInheritanceInfo
            Return Nothing
        End Function
        Public Overridable Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
            Return False
        End Function
        Protected Overridable Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
        End Sub
        Protected Overridable Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
        End Sub
        Protected Overridable Function HasPopulatedMemberEntityCollections() As Boolean
            Return False
        End Function
        Protected Overridable Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
        End Sub
        Protected Overridable Sub AddInternalsToContext()
        End Sub

        ''' <summary>Removes an entity from one of this entity's collections.</summary>
        Protected Sub PerformRelatedEntityRemoval(collectionToRemoveFrom As IEntityCollection2, entityToRemove As IEntity2, signalRelatedEntityManyToOne As Boolean)
            If collectionToRemoveFrom IsNot Nothing AndAlso collectionToRemoveFrom.Contains(entityToRemove) Then collectionToRemoveFrom.Remove(entityToRemove)
        End Sub

        ''' <summary>Ties a related entity to this one: keeps the foreign key fields in step with its primary key.</summary>
        Protected Sub PerformSetupSyncRelatedEntity(relatedEntity As IEntity2, handler As PropertyChangedEventHandler, propertyName As String, relation As IEntityRelation, forceFkSync As Boolean, Optional forwardedProperties As String() = Nothing)
            Dim related = TryCast(relatedEntity, EntityBase2)
            If related Is Nothing Then Return
            If handler IsNot Nothing Then AddHandler related.PropertyChanged, handler
            AddHandler related.AfterSave, AddressOf OnEntityAfterSave
            _syncs.Add(New SyncInfo With {.Related = related, .Relation = relation, .Handler = handler})
            SyncFK(related, relation)
        End Sub
        Protected Sub PerformDesetupSyncRelatedEntity(relatedEntity As IEntity2, handler As PropertyChangedEventHandler, propertyName As String, relation As IEntityRelation, oneWay As Boolean, signalRelatedEntity As Boolean, nameOnOtherSide As String, resetFKFields As Boolean, fkFieldIndexes As Integer())
            Dim related = TryCast(relatedEntity, EntityBase2)
            If related Is Nothing Then Return
            If handler IsNot Nothing Then RemoveHandler related.PropertyChanged, handler
            RemoveHandler related.AfterSave, AddressOf OnEntityAfterSave
            _syncs.RemoveAll(Function(s) s.Related Is related)
            If signalRelatedEntity Then related.UnsetRelatedEntity(Me, nameOnOtherSide, False)
            If resetFKFields AndAlso fkFieldIndexes IsNot Nothing Then
                For Each i In fkFieldIndexes
                    If Not _fields(i).IsNull Then
                        _fields(i).CurrentValue = Nothing
                        _fields(i).IsChanged = True
                        _fields.IsDirty = True
                    End If
                Next
            End If
        End Sub
        Protected Overridable Sub OnEntityAfterSave(sender As Object, e As EventArgs)
            For Each s In _syncs.ToArray()
                If s.Related Is sender Then SyncFK(s.Related, s.Relation)
            Next
        End Sub
        ''' <summary>Copies the primary key values of the primary key side into the foreign key fields.</summary>
        Private Sub SyncFK(related As EntityBase2, relation As IEntityRelation)
            If relation Is Nothing Then Return
            Dim meIsPk As Boolean
            Select Case relation.TypeOfRelation
                Case RelationType.ManyToOne : meIsPk = False
                Case RelationType.OneToMany : meIsPk = True
                Case Else : meIsPk = relation.StartEntityIsPkSide
            End Select
            Dim pkE As EntityBase2 = If(meIsPk, Me, related), fkE As EntityBase2 = If(meIsPk, related, Me)
            For i As Integer = 0 To relation.AmountFields - 1
                Dim pk = pkE.Fields(relation.GetPKEntityFieldCore(i).Name), fk = fkE.Fields(relation.GetFKEntityFieldCore(i).Name)
                If pk Is Nothing OrElse fk Is Nothing Then Continue For
                If Not ValuesEqual(fk.CurrentValue, pk.CurrentValue) Then
                    fk.CurrentValue = pk.CurrentValue
                    fk.IsChanged = True
                    fkE.Fields.IsDirty = True
                End If
            Next
        End Sub
#End Region

#Region "XML"
        ''' <summary>Writes this entity, its field values and its filled member collections as XML.</summary>
        Public Sub WriteXml(aspects As XmlFormatAspect, ByRef entityXml As String)
            ' This stub ignores the aspects argument and always writes one fixed layout, whereas
            ' LLBLGen Pro picks its XML format from these aspects.
            Dim doc As New XmlDocument()
            doc.AppendChild(ToXml(doc))
            entityXml = doc.OuterXml
        End Sub
        Friend Function ToXml(doc As XmlDocument) As XmlElement
            Dim el = doc.CreateElement(_name)
            el.SetAttribute("IsNew", XmlConvert.ToString(_isNew))
            Dim fe = doc.CreateElement("Fields")
            For i As Integer = 0 To _fields.Count - 1
                Dim f = _fields(i)
                If f.IsNull Then Continue For
                Dim x = doc.CreateElement(f.Name)
                x.InnerText = ValueToText(f.CurrentValue)
                fe.AppendChild(x)
            Next
            el.AppendChild(fe)
            For Each kv In GetRelatedData()
                Dim col = TryCast(kv.Value, IEntityCollection2)
                If col Is Nothing OrElse col.Count = 0 Then Continue For
                Dim ce = doc.CreateElement(kv.Key)
                For Each child As EntityBase2 In col
                    ce.AppendChild(child.ToXml(doc))
                Next
                el.AppendChild(ce)
            Next
            Return el
        End Function
        ''' <summary>Reads what WriteXml wrote: field values and member collections.</summary>
        Public Sub ReadXml(xmlData As String)
            Dim doc As New XmlDocument()
            doc.LoadXml(xmlData)
            FromXml(doc.DocumentElement)
        End Sub
        Friend Sub FromXml(el As XmlElement)
            For Each node As XmlNode In el.ChildNodes
                Dim x = TryCast(node, XmlElement)
                If x Is Nothing Then Continue For
                If x.Name = "Fields" Then
                    For Each fx As XmlElement In x.ChildNodes.OfType(Of XmlElement)()
                        Dim f = _fields(fx.Name)
                        If f IsNot Nothing Then
                            f.CurrentValue = TextToValue(fx.InnerText, f.DataType)
                            f.DbValue = f.CurrentValue
                        End If
                    Next
                Else
                    Dim col = TryCast(If(GetRelatedData().ContainsKey(x.Name), GetRelatedData()(x.Name), Nothing), IEntityCollection2)
                    If col Is Nothing Then
                        Dim p = Me.GetType().GetProperty(x.Name)
                        If p IsNot Nothing Then col = TryCast(p.GetValue(Me, Nothing), IEntityCollection2)
                    End If
                    If col Is Nothing Then Continue For
                    For Each cx As XmlElement In x.ChildNodes.OfType(Of XmlElement)()
                        Dim child = DirectCast(col.EntityFactoryToUse.Create(), EntityBase2)
                        child.FromXml(cx)
                        SetRelatedEntityProperty(x.Name, child)
                    Next
                End If
            Next
            If el.HasAttribute("IsNew") Then _isNew = XmlConvert.ToBoolean(el.GetAttribute("IsNew"))
            _fields.State = If(_isNew, EntityState.New, EntityState.Fetched)
            _fields.IsDirty = False
        End Sub
        Private Shared Function ValueToText(v As Object) As String
            If TypeOf v Is Date Then Return XmlConvert.ToString(DirectCast(v, Date), XmlDateTimeSerializationMode.RoundtripKind)
            If TypeOf v Is Byte() Then Return Convert.ToBase64String(DirectCast(v, Byte()))
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
        Private Shared Function TextToValue(s As String, t As Type) As Object
            t = If(Nullable.GetUnderlyingType(t), t)
            If t Is GetType(Date) Then Return XmlConvert.ToDateTime(s, XmlDateTimeSerializationMode.RoundtripKind)
            If t Is GetType(Byte()) Then Return Convert.FromBase64String(s)
            If t Is GetType(Guid) Then Return New Guid(s)
            Return Convert.ChangeType(s, t, CultureInfo.InvariantCulture)
        End Function
#End Region

#Region "IDataErrorInfo"
        ''' <summary>
        ''' In this stub the entity error text is always empty. LLBLGen Pro instead returns the text
        ''' last set through SetEntityError.
        ''' </summary>
        Private ReadOnly Property ErrorText As String Implements IDataErrorInfo.Error
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' In this stub every column gives an empty string. LLBLGen Pro instead returns the text
        ''' set for that field through SetEntityFieldError.
        ''' </summary>
        Private ReadOnly Property ColumnError(columnName As String) As String Implements IDataErrorInfo.Item
            Get
                Return ""
            End Get
        End Property
#End Region
    End Class

    Public Interface IEntityFactory2
        Function Create() As IEntity2
        Function Create(fields As IEntityFields2) As IEntity2
        Function CreateFields() As IEntityFields2
        ReadOnly Property ForEntityName As String
    End Interface

    <Serializable()>
    Public MustInherit Class EntityFactoryCore2
        Implements IEntityFactory2
        Public Overridable Function Create() As IEntity2 Implements IEntityFactory2.Create
            Return Create(CreateFields())
        End Function
        Public Overridable Function Create(fields As IEntityFields2) As IEntity2 Implements IEntityFactory2.Create
            Throw New NotSupportedException()
        End Function
        Public MustOverride Function CreateFields() As IEntityFields2 Implements IEntityFactory2.CreateFields
        ''' <summary>Fields of the entity and of all its subtypes.</summary>
        Public Overridable Function CreateHierarchyFields() As IEntityFields2
            Return CreateFields()
        End Function
        Public MustOverride Function CreateEntityFromEntityTypeValue(entityTypeValue As Integer) As IEntity2
        Public MustOverride Function CreateHierarchyRelations() As IRelationCollection
        Public MustOverride Function GetEntityFactory(fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory2
        Public MustOverride Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
        Public MustOverride ReadOnly Property ForEntityName As String Implements IEntityFactory2.ForEntityName
    End Class

    ''' <summary>One factory instance per factory type.</summary>
    Public NotInheritable Class EntityFactoryCache2
        Private Shared ReadOnly _cache As New Dictionary(Of Type, IEntityFactory2)
        Private Shared ReadOnly _byEntity As New Dictionary(Of Type, Type)
        Public Shared Function GetEntityFactory(factoryType As Type) As IEntityFactory2
            SyncLock _cache
                Dim f As IEntityFactory2 = Nothing
                If Not _cache.TryGetValue(factoryType, f) Then
                    f = DirectCast(Activator.CreateInstance(factoryType), IEntityFactory2)
                    _cache.Add(factoryType, f)
                End If
                Return f
            End SyncLock
        End Function
        ''' <summary>The factory for an entity class: the class named like it plus "Factory" in its assembly.</summary>
        Friend Shared Function ForEntityType(entityType As Type) As IEntityFactory2
            If entityType Is Nothing OrElse entityType.IsAbstract Then Return Nothing
            Dim ft As Type = Nothing
            SyncLock _byEntity
                If Not _byEntity.TryGetValue(entityType, ft) Then
                    ft = entityType.Assembly.GetTypes().FirstOrDefault(Function(t) t.Name = entityType.Name & "Factory" AndAlso GetType(IEntityFactory2).IsAssignableFrom(t))
                    _byEntity(entityType) = ft
                End If
            End SyncLock
            Return If(ft Is Nothing, Nothing, GetEntityFactory(ft))
        End Function
    End Class
End Namespace
