' Supplies the email-account entity's five columns as shared EntityField2 values, each obtained by
' passing one EmailaccountFieldIndex member to EntityFieldFactory.Create. Nothing is stored and
' the constructor is empty, so the properties can be read in any order to build LLBLGen query
' expressions.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity EmailaccountEntity</summary>
    Public Class EmailaccountFields
        ''' <summary>Creates a new EmailaccountFields instance</summary>
        Public Sub New()
        End Sub
        Public Shared ReadOnly Property Email as EntityField2
            Get
                return EntityFieldFactory.Create(EmailaccountFieldIndex.Email)
            End Get
        End Property
        
        Public Shared ReadOnly Property User as EntityField2
            Get
                return EntityFieldFactory.Create(EmailaccountFieldIndex.User)
            End Get
        End Property
        
        ''' <summary>
        ''' Emailpassword is returned like every other field, through one factory call, with nothing
        ''' applied to it here.
        ''' </summary>
        Public Shared ReadOnly Property Emailpassword as EntityField2
            Get
                return EntityFieldFactory.Create(EmailaccountFieldIndex.Emailpassword)
            End Get
        End Property
        
        ''' <summary>
        ''' Pop3 and Smtp are two independent columns; this class neither reads nor checks the
        ''' values they hold.
        ''' </summary>
        Public Shared ReadOnly Property Pop3 as EntityField2
            Get
                return EntityFieldFactory.Create(EmailaccountFieldIndex.Pop3)
            End Get
        End Property
        
        Public Shared ReadOnly Property Smtp as EntityField2
            Get
                return EntityFieldFactory.Create(EmailaccountFieldIndex.Smtp)
            End Get
        End Property
        
    End Class
End Namespace
