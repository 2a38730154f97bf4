Imports System
Imports System.Collections.Generic

#If Not CF Then
#End If

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System.Data.SqlTypes

Namespace RelationClasses
''' <summary>
''' Relation definitions for the document entity. This class has no base relations class. Each
''' related entity is joined one-to-one, with its own key matched to Documentid.
''' </summary>
Public Class DocumentRelations

	''' <summary>CTor</summary>
	Public Sub New()
	End Sub

	''' <summary>Gets all relations of the DocumentEntity as a list of IEntityRelation objects.</summary>
	''' <returns>a list of IEntityRelation objects</returns>
	Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
		' This lists the seven relations defined below. A relation added to the class must also be
		' added here, or it will not appear in the result.
		Dim relations As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
		relations.Add(Me.FileEntityUsingDocumentid)
		relations.Add(Me.LoandocumentEntityUsingDocumentid)
		relations.Add(Me.RepairbidEntityUsingDocumentid)
		relations.Add(Me.ScriptEntityUsingDocumentid)
		relations.Add(Me.ShortsaleformEntityUsingDocumentid)
		relations.Add(Me.ShortsalerequirementEntityUsingDocumentid)
		relations.Add(Me.TemplateEntityUsingDocumentid)

		Return relations
	End Function

	''' <summary>Returns the relation object which represents a one-to-one relationship between FileEntity and DocumentEntity using a relation between the fields:<br/>
	''' FileEntity.Fileid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property FileEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			' False marks the document, the start entity, as the FK side, so its Documentid refers
			' to File.Fileid. The PK field is listed first in the pair, matching that flag.
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "File_", False)
			relation.AddEntityFieldPair(FileFields.Fileid, DocumentFields.Documentid)

			' The inheritance info uses the same split: File is on the PK side and Document is on
			' the FK side.
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			' A new relation is built on every read, so callers never share one instance.
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between LoandocumentEntity and DocumentEntity using a relation between the fields:<br/>
	''' LoandocumentEntity.Loandocumentid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property LoandocumentEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Loandocument", False)
			relation.AddEntityFieldPair(LoandocumentFields.Loandocumentid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoandocumentEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between RepairbidEntity and DocumentEntity using a relation between the fields:<br/>
	''' RepairbidEntity.Bidid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property RepairbidEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			' The repair bid side joins on its Bidid field.
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Repairbid", False)
			relation.AddEntityFieldPair(RepairbidFields.Bidid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between ScriptEntity and DocumentEntity using a relation between the fields:<br/>
	''' ScriptEntity.Scriptid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property ScriptEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Script", False)
			relation.AddEntityFieldPair(ScriptFields.Scriptid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ScriptEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between ShortsaleformEntity and DocumentEntity using a relation between the fields:<br/>
	''' ShortsaleformEntity.Shortsaleformid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property ShortsaleformEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Shortsaleform", False)
			relation.AddEntityFieldPair(ShortsaleformFields.Shortsaleformid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaleformEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between ShortsalerequirementEntity and DocumentEntity using a relation between the fields:<br/>
	''' ShortsalerequirementEntity.Shortsalerequirementid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property ShortsalerequirementEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Shortsalerequirement", False)
			relation.AddEntityFieldPair(ShortsalerequirementFields.Shortsalerequirementid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalerequirementEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents a one-to-one relationship between TemplateEntity and DocumentEntity using a relation between the fields:<br/>
	''' TemplateEntity.Templateid - DocumentEntity.Documentid
	''' </summary>
	Public Overridable ReadOnly Property TemplateEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Template", False)
			relation.AddEntityFieldPair(TemplateFields.Templateid, DocumentFields.Documentid)

			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", True)
			return relation
		End Get
	End Property

	''' <summary>Gets the relation to a related subtype of this object.</summary>
	''' <param name="subTypeEntityName">The name of the subType for which the relation is required</param>
	Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		' No subtype relations are defined, so any name yields Nothing.
		Return Nothing
	End Function

	''' <summary>Gets the relation to the supertype of the DocumentEntity.</summary>
	Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		' The document entity has no supertype, so there is no relation to return.
		Return Nothing
	End Function

#Region "Included Code"

#End Region

End Class
End Namespace
