Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace HelperClasses

    ''' <summary>
    ''' Field Creation Class for entity PropertyEntity
    ''' </summary>
    Public Class PropertyFields

        ''' <summary>
        ''' The class keeps no state. Each shared read-only property returns what
        ''' EntityFieldFactory.Create gives for one PropertyFieldIndex member. Queries take these
        ''' EntityField2 values to filter and sort property records.
        ''' </summary>
        Public Shared ReadOnly Property Propertyid() As EntityField2
            Get
                ' Because the property is Shared, callers read it as PropertyFields.Propertyid
                ' without creating an instance. The getter stores nothing, so every read makes a
                ' fresh call to EntityFieldFactory.Create, and a caller that wants to reuse one
                ' field object must keep the returned value itself.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Propertyid)
            End Get
        End Property 

        ''' <summary>
        ''' Each accessor name matches its enum member name. Adding a column means adding both the
        ''' enum member and an accessor here. Renaming an enum member without its accessor stops
        ''' this file compiling.
        ''' </summary>
        Public Shared ReadOnly Property Address() As EntityField2
            Get
                ' Only the enum member passed here decides which column the field stands for.
                ' Every accessor returns the same EntityField2 type, so passing the wrong member
                ' would still compile and would quietly point the query at another column.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Address)
            End Get
        End Property 

        Public Shared ReadOnly Property City() As EntityField2
            Get
                ' City, State, Zip and County are four separate fields. A filter on one puts no
                ' condition on the others, so matching a full address needs each of them named in
                ' the query.
                Return EntityFieldFactory.Create(PropertyFieldIndex.City)
            End Get
        End Property 

        Public Shared ReadOnly Property State() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.State)
            End Get
        End Property 

        Public Shared ReadOnly Property Zip() As EntityField2
            Get
                ' Zip follows the same one-line pattern as its neighbours. Its getter differs from
                ' them only in the PropertyFieldIndex member it hands to the factory.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Zip)
            End Get
        End Property 

        Public Shared ReadOnly Property County() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.County)
            End Get
        End Property 

        Public Shared ReadOnly Property Beds() As EntityField2
            Get
                ' Beds, Baths and Totalrooms are read as independent fields. Nothing in this class
                ' ties Totalrooms to the other two, so a query that needs all three must name each
                ' one.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Beds)
            End Get
        End Property 

        Public Shared ReadOnly Property Baths() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Baths)
            End Get
        End Property 

        Public Shared ReadOnly Property Totalrooms() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Totalrooms)
            End Get
        End Property 

        Public Shared ReadOnly Property Lotsize() As EntityField2
            Get
                ' Lotsize and Squarefeet are distinct fields. Which one a size filter tests
                ' depends only on which accessor the caller reads.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Lotsize)
            End Get
        End Property 

        Public Shared ReadOnly Property Squarefeet() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Squarefeet)
            End Get
        End Property 

        Public Shared ReadOnly Property Garage() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Garage)
            End Get
        End Property 

        Public Shared ReadOnly Property Foundation() As EntityField2
            Get
                ' Garage, Foundation, Heating, Cooling, Style and Exterior each hold one enum
                ' member. None of them checks its argument before passing it on.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Foundation)
            End Get
        End Property 

        Public Shared ReadOnly Property Heating() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Heating)
            End Get
        End Property 

        Public Shared ReadOnly Property Cooling() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Cooling)
            End Get
        End Property 

        Public Shared ReadOnly Property Style() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Style)
            End Get
        End Property 

        Public Shared ReadOnly Property Exterior() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Exterior)
            End Get
        End Property 

        Public Shared ReadOnly Property Yearbuilt() As EntityField2
            Get
                ' Yearbuilt returns a field descriptor, not a year. The value it is compared
                ' against comes from whatever predicate the caller builds around this field.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Yearbuilt)
            End Get
        End Property 

        Public Shared ReadOnly Property Longitude() As EntityField2
            Get
                ' Longitude and Latitiude are separate fields, so a search inside a box needs one
                ' range on each. Narrowing both coordinates therefore takes two conditions, one
                ' built from each accessor.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Longitude)
            End Get
        End Property 

        ''' <summary>
        ''' The accessor and the enum member both use the spelling Latitiude. Callers must use that
        ''' name as written, because no other member here reaches this field.
        ''' </summary>
        Public Shared ReadOnly Property Latitiude() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Latitiude)
            End Get
        End Property 

        Public Shared ReadOnly Property Propertytype() As EntityField2
            Get
                ' The enum member is passed straight to the factory. What comes back depends
                ' entirely on how EntityFieldFactory.Create handles
                ' PropertyFieldIndex.Propertytype.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Propertytype)
            End Get
        End Property 

        ''' <summary>
        ''' Updatetimestamp, Createtimestamp, Updateuser and Createuser appear under the same names
        ''' in every helper class here. This one carries a PropertyFieldIndex value, so it cannot
        ''' stand in for the same-named field of another entity.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Updatetimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get
                ' Createtimestamp and Updatetimestamp are separate fields. Sorting by one says
                ' nothing about the order of the other.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Createtimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Updateuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Createuser() As EntityField2
            Get
                ' Createuser and Updateuser are likewise independent. A filter on who created a
                ' record leaves the last updater unconstrained.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Createuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Insurance() As EntityField2
            Get
                ' Insurance, Taxes and Taxassessedvalue each map to their own enum member. This
                ' class computes none of them from another.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Insurance)
            End Get
        End Property 

        Public Shared ReadOnly Property Taxes() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Taxes)
            End Get
        End Property 

        Public Shared ReadOnly Property Taxassessedvalue() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Taxassessedvalue)
            End Get
        End Property 

        ''' <summary>
        ''' Salesprice and Listedprice are separate fields, as are Salesdate and Listeddate.
        ''' Filtering or sorting on one leaves the other unconstrained.
        ''' </summary>
        Public Shared ReadOnly Property Salesprice() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Salesprice)
            End Get
        End Property 

        Public Shared ReadOnly Property Salesdate() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Salesdate)
            End Get
        End Property 

        Public Shared ReadOnly Property Mlsnumber() As EntityField2
            Get
                ' Mlsnumber is returned like any other column. This class enforces no uniqueness
                ' and does no lookup by it.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Mlsnumber)
            End Get
        End Property 

        Public Shared ReadOnly Property Daysonmarket() As EntityField2
            Get
                ' Daysonmarket is read as its own field. This class derives nothing from
                ' Listeddate or Salesdate, so the value used is whatever the record holds.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Daysonmarket)
            End Get
        End Property 

        Public Shared ReadOnly Property Legal() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Legal)
            End Get
        End Property 

        Public Shared ReadOnly Property Directions() As EntityField2
            Get
                ' Legal and Directions are separate fields with separate enum members. A text
                ' search on one does not reach the other.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Directions)
            End Get
        End Property 

        Public Shared ReadOnly Property Listeddate() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Listeddate)
            End Get
        End Property 

        Public Shared ReadOnly Property Listedprice() As EntityField2
            Get
                Return EntityFieldFactory.Create(PropertyFieldIndex.Listedprice)
            End Get
        End Property 

        Public Shared ReadOnly Property AssessorNumber() As EntityField2
            Get
                ' Visual Basic ignores identifier case, so the capital N in AssessorNumber differs
                ' from its neighbours only in appearance for callers written in it. Callers in a
                ' case-sensitive language must use the name exactly as written.
                Return EntityFieldFactory.Create(PropertyFieldIndex.AssessorNumber)
            End Get
        End Property 

        Public Shared ReadOnly Property Fmv() As EntityField2
            Get
                ' Fmv is used as it stands. Like every accessor here, it returns only a field
                ' descriptor and reads no value from any record.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Fmv)
            End Get
        End Property 

        Public Shared ReadOnly Property Area() As EntityField2
            Get
                ' Area is a field of its own, apart from City, County and Zip. Filtering on it
                ' constrains none of those.
                Return EntityFieldFactory.Create(PropertyFieldIndex.Area)
            End Get
        End Property 


    End Class

End Namespace
