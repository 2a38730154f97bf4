' Exposes every column of the comparable property entity as a shared EntityField2 property for
' building LLBLGen adapter filters, sorts and field lists. Each getter hands one
' ComparablepropertyFieldIndex member to EntityFieldFactory.Create and casts the result to
' EntityField2, so the enum member alone decides the column. Nothing is cached or shared between
' getters, so reading one never affects another. Several properties have similar-sounding names
' but read distinct enum members, and each resolves to its own field.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

    ''' <summary>Field Creation Class for entity ComparablepropertyEntity</summary>
    Public Class ComparablepropertyFields
        ''' <summary>Creates a new ComparablepropertyFields class</summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets the Propertyid field</summary>
        Public Shared ReadOnly Property Propertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Propertyid and Comparablepropertyid further down are separate enum members and
                ' return separate fields. A filter must name the one it means, because the factory
                ' will not treat them as the same column.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Propertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Address field</summary>
        Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' ContactFields has an Address property too, but that one reads ContactFieldIndex.
                ' A predicate built from ContactFields.Address does not refer to this entity, even
                ' though both return EntityField2.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Address), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the City field</summary>
        Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The factory is called again on each read, so two references to City in one query
                ' are two Create calls.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.City), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the State field</summary>
        Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.State), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Zip field</summary>
        Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The getter does no conversion of its own beyond the cast. Any data type on the
                ' Zip field comes from the factory's mapping for this enum member.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Zip), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the County field</summary>
        Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.County), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Beds field</summary>
        Public Shared ReadOnly Property Beds() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Beds, Baths and Totalrooms read three independent enum members. A sort on all
                ' three needs each property read separately.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Beds), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Baths field</summary>
        Public Shared ReadOnly Property Baths() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Baths), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Totalrooms field</summary>
        Public Shared ReadOnly Property Totalrooms() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Totalrooms), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Lotsize field</summary>
        Public Shared ReadOnly Property Lotsize() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Lotsize and Squarefeet are distinct fields, so choosing one for a filter leaves
                ' the other untouched.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Lotsize), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Squarefeet field</summary>
        Public Shared ReadOnly Property Squarefeet() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Squarefeet), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Garage field</summary>
        Public Shared ReadOnly Property Garage() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Garage), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Foundation field</summary>
        Public Shared ReadOnly Property Foundation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Foundation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Heating field</summary>
        Public Shared ReadOnly Property Heating() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The cast to EntityField2 throws InvalidCastException if Create returns another
                ' type for this member. It returns Nothing if Create returns Nothing.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Heating), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Cooling field</summary>
        Public Shared ReadOnly Property Cooling() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Cooling), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Style field</summary>
        Public Shared ReadOnly Property Style() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Style), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Exterior field</summary>
        Public Shared ReadOnly Property Exterior() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Exterior), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Yearbuilt field</summary>
        Public Shared ReadOnly Property Yearbuilt() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Yearbuilt is resolved like every other getter here. The enum member
                ' ComparablepropertyFieldIndex.Yearbuilt is the only input.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Yearbuilt), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Longitude field</summary>
        Public Shared ReadOnly Property Longitude() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Longitude and Latitiude are independent reads. A bounding-box filter needs both,
                ' each combined with its own range.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Longitude), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Latitiude field</summary>
        Public Shared ReadOnly Property Latitiude() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The property keeps the enum member's spelling, Latitiude. Renaming the property
                ' alone leaves the getter compiling but changes every caller's reference, while
                ' renaming the enum member alone breaks this line.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Latitiude), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Propertytype field</summary>
        Public Shared ReadOnly Property Propertytype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Propertytype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updatetimestamp field</summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Updatetimestamp is declared before Createtimestamp here, which is the reverse of
                ' ChartFields. Declaration order has no effect because each getter stands alone.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createtimestamp field</summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Updateuser field</summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Createuser field</summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Insurance field</summary>
        Public Shared ReadOnly Property Insurance() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Insurance, Taxes and Taxassessedvalue are three separate enum members. A change
                ' to the mapping of one leaves the others unchanged.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Insurance), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Taxes field</summary>
        Public Shared ReadOnly Property Taxes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Taxes), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Taxassessedvalue field</summary>
        Public Shared ReadOnly Property Taxassessedvalue() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Taxassessedvalue), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Salesprice field</summary>
        Public Shared ReadOnly Property Salesprice() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Salesprice and Pricesold further down read different enum members and yield
                ' different fields. Queries that compare or sort on price must pick the one they
                ' mean.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Salesprice), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Salesdate field</summary>
        Public Shared ReadOnly Property Salesdate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' In the same way, Salesdate and Datesold are separate fields. A date-range filter
                ' on one does not constrain the other.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Salesdate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Mlsnumber field</summary>
        Public Shared ReadOnly Property Mlsnumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Nothing here checks or formats Mlsnumber values. The property only supplies the
                ' field object a predicate is built on.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Mlsnumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Daysonmarket field</summary>
        Public Shared ReadOnly Property Daysonmarket() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Daysonmarket), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Legal field</summary>
        Public Shared ReadOnly Property Legal() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Legal), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Directions field</summary>
        Public Shared ReadOnly Property Directions() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Directions), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Listeddate field</summary>
        Public Shared ReadOnly Property Listeddate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Listeddate and Listedprice pair with Salesdate and Salesprice but are their own
                ' enum members. Each getter is independent of the others.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Listeddate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Listedprice field</summary>
        Public Shared ReadOnly Property Listedprice() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Listedprice), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the AssessorNumber field</summary>
        Public Shared ReadOnly Property AssessorNumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The property name AssessorNumber matches the enum member's casing exactly. The
                ' two have to change together.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.AssessorNumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Fmv field</summary>
        Public Shared ReadOnly Property Fmv() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The field is fixed by the enum member ComparablepropertyFieldIndex.Fmv and no
                ' other input.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Fmv), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Area field</summary>
        Public Shared ReadOnly Property Area() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Area), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Comparablepropertyid field</summary>
        Public Shared ReadOnly Property Comparablepropertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' This field is distinct from Propertyid at the top of the class, since the two
                ' getters pass different enum members to the factory.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Comparablepropertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Datesold field</summary>
        Public Shared ReadOnly Property Datesold() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Datesold), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>Gets the Pricesold field</summary>
        Public Shared ReadOnly Property Pricesold() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Pricesold is the last getter. Adding a column means adding an enum member plus a
                ' getter of this same form, and nothing else in the class has to change.
                Return CType(EntityFieldFactory.Create(ComparablepropertyFieldIndex.Pricesold), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

    End Class

End Namespace
