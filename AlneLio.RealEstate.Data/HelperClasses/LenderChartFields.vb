Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity LenderChart which is mapped onto table 'lenderchart'.
	''' </summary>
Public Class LenderChartFields

#Region "Class Member Declarations"
#End Region

    ''' <summary>The Chartid property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Chartid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Like the other field classes, this one keeps no state. Each read returns whatever
            ' the factory builds for LenderChartFieldIndex.Chartid at that moment, so hold a
            ' configured field in a local to reuse it.
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Chartid)
        End Get
    End Property
    ''' <summary>The Name property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Name)
        End Get
    End Property
    ''' <summary>The Description property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Description)
        End Get
    End Property
    ''' <summary>The Charttype property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Charttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Charttype)
        End Get
    End Property
    ''' <summary>The Createtimestamp property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Createtimestamp)
        End Get
    End Property
    ''' <summary>The Updatetimestamp property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Updatetimestamp)
        End Get
    End Property
    ''' <summary>The Createuser property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Createuser)
        End Get
    End Property
    ''' <summary>The Updateuser property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Updateuser)
        End Get
    End Property
    ''' <summary>The Descriminator property of the Entity LenderChart<br/><br/></summary>
    Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
        Get
            ' Spelled Descriminator here and in LenderReportFields, but Discriminator in
            ' LenderFields. The enum member LenderChartFieldIndex.Descriminator has the same
            ' spelling, so the property and the member must change together.
            Return EntityFieldFactory.Create(LenderChartFieldIndex.Descriminator)
        End Get
    End Property


#Region "CustomFields"
#End Region
End Class
End Namespace
