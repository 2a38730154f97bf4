' Supplies the document entity's four columns as shared EntityField2 values, each made by passing
' one DocumentFieldIndex member to EntityFieldFactory.Create. No state is held and the constructor
' is empty, so any property can be read at any time to build LLBLGen query expressions.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity DocumentEntity</summary>
    Public Class DocumentFields
        ''' <summary>Creates a new DocumentFields instance</summary>
        Public Sub New()
        End Sub
        Public Shared ReadOnly Property Documentid as EntityField2
            Get
                return EntityFieldFactory.Create(DocumentFieldIndex.Documentid)
            End Get
        End Property
        
        ''' <summary>
        ''' File and Filetype are separate columns; this class does not check that a stored file
        ''' matches its recorded type.
        ''' </summary>
        Public Shared ReadOnly Property File as EntityField2
            Get
                return EntityFieldFactory.Create(DocumentFieldIndex.File)
            End Get
        End Property
        
        Public Shared ReadOnly Property Filetype as EntityField2
            Get
                return EntityFieldFactory.Create(DocumentFieldIndex.Filetype)
            End Get
        End Property
        
        Public Shared ReadOnly Property Datecreated as EntityField2
            Get
                return EntityFieldFactory.Create(DocumentFieldIndex.Datecreated)
            End Get
        End Property
        
    End Class
End Namespace
