Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity LenderReport which is mapped onto table 'lenderreport'.
	''' </summary>
Public Class LenderReportFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Reportid property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Reportid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' These fields come from LenderReportFieldIndex, not LenderChartFieldIndex, although
            ' both classes expose the same property names. A field taken from the wrong class
            ' refers to the other entity's column.
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Reportid)
        End Get
    End Property
    ''' <summary>The Name property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Name)
        End Get
    End Property
    ''' <summary>The Description property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Description)
        End Get
    End Property
    ''' <summary>The Reporttype property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Reporttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Reporttype)
        End Get
    End Property
    ''' <summary>The Createtimestamp property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Createtimestamp)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Createuser)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Descriminator property of the Entity LenderReport<br/><br/></summary>
    Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' The Descriminator spelling matches LenderReportFieldIndex and LenderChartFields, not
            ' LenderFields. Keep the property name and the enum member name in step.
            Return EntityFieldFactory.Create(LenderReportFieldIndex.Descriminator)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
