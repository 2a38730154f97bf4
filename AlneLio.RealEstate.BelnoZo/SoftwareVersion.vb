' Keeps the edition the program runs as and fills DevExpress image combo boxes with the property
' and seller module captions that edition offers. The edition is held in a shared field. The
' shared Add methods read it, and it is written through the SoftwareBrand property of the instance
' returned by GetSoftwareVersion, so SoftwareBrand must be set before any combo is filled. Each
' Add method picks one private table method per edition; the tables only append items, so filling
' the same control twice repeats its captions.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data

Public NotInheritable Class Software

    ''' <summary>
    ''' The single shared instance handed out by GetSoftwareVersion; the class has no instance
    ''' fields, so it carries no state of its own.
    ''' </summary>
    Private Shared CurrentSoftware As New Software
    ''' <summary>
    ''' Shared, so every instance's SoftwareBrand reads and writes this same value; before any
    ''' assignment it is 0, which is TigerProspect.
    ''' </summary>
    Private Shared _CurrentVersion As SoftwareVersion

    ''' <summary>
    ''' Members take the values 0 to 5 in the order declared; the Select Case blocks below match on
    ''' these members.
    ''' </summary>
    Public Enum SoftwareVersion
        TigerProspect
        TigerForeclosure
        TigerWholesaler
        TigerSubTo
        TigerStandard
        TigerProfessional
    End Enum

    Public Shared Function GetSoftwareVersion() As Software
        Return CurrentSoftware
    End Function

    ''' <summary>
    ''' Instance property over shared storage: setting it on any Software object changes the edition
    ''' used by the shared Add methods.
    ''' </summary>
    Public Property SoftwareBrand() As SoftwareVersion
        Get
            Return _CurrentVersion
        End Get
        Set(ByVal Value As SoftwareVersion)
            _CurrentVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' Adds the property module captions for the current edition; for example, Wholesaler gives
    ''' PropertyLead and WholesaleInventory, while Professional gives eight captions.
    ''' </summary>
    Public Shared Sub AddPropertyModuleNames(ByVal uControl As ImageComboBoxEdit)
        Select Case _CurrentVersion
            Case SoftwareVersion.TigerForeclosure
                TigerPropertyForeclosureModules(uControl)
            Case SoftwareVersion.TigerProfessional
                TigerPropertyProfessionalModules(uControl)
            Case SoftwareVersion.TigerProspect
                TigerPropertyProspectModules(uControl)
            Case SoftwareVersion.TigerStandard
                TigerPropertyStandardModules(uControl)
            Case SoftwareVersion.TigerSubTo
                TigerPropertySubToModules(uControl)
            Case SoftwareVersion.TigerWholesaler
                TigerPropertyWholesalerModules(uControl)
            ' Every declared member has its own case, so this branch is reached only by a value
            ' outside 0 to 5, which then gets the Professional list.
            Case Else
                TigerPropertyProfessionalModules(uControl)
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch for seller modules; no edition gets more than two captions, and Standard and
    ''' Professional both get Foreclosure, then SellerLead.
    ''' </summary>
    Public Shared Sub AddSellerModuleNames(ByVal uControl As ImageComboBoxEdit)
        Select Case _CurrentVersion
            Case SoftwareVersion.TigerForeclosure
                TigerSellerForeclosureModules(uControl)
            Case SoftwareVersion.TigerProfessional
                TigerSellerProfessionalModules(uControl)
            Case SoftwareVersion.TigerProspect
                TigerSellerProspectModules(uControl)
            Case SoftwareVersion.TigerStandard
                TigerSellerStandardModules(uControl)
            Case SoftwareVersion.TigerSubTo
                TigerSellerSubToModules(uControl)
            Case SoftwareVersion.TigerWholesaler
                TigerSellerWholesalerModules(uControl)
            ' As above, only an undeclared value lands here and gets the Professional seller list.
            Case Else
                TigerSellerProfessionalModules(uControl)
        End Select
    End Sub

    ''' <summary>
    ''' Prospect edition: PropertyLead only. Unlike the other tables, this one also gives the item
    ''' the PropertyLead member as its value and image index 0.
    ''' </summary>
    Private Shared Sub TigerPropertyProspectModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead), Builder.PropertyModuleTypes.Modules.PropertyLead, 0))
        End With
    End Sub
    ''' <summary>
    ''' Foreclosure edition: a single PropertyLead caption, the same property list as Prospect but
    ''' without a value or image index.
    ''' </summary>
    Private Shared Sub TigerPropertyForeclosureModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)))
        End With
    End Sub
    ''' <summary>
    ''' Items appear in the order added, so PropertyLead is listed before WholesaleInventory.
    ''' </summary>
    Private Shared Sub TigerPropertyWholesalerModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.WholesaleInventory)))
        End With
    End Sub
    Private Shared Sub TigerPropertySubToModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.RetailInventory)))
        End With
    End Sub
    ''' <summary>
    ''' Standard combines the Wholesaler and SubTo lists: PropertyLead, RetailInventory,
    ''' WholesaleInventory.
    ''' </summary>
    Private Shared Sub TigerPropertyStandardModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.RetailInventory)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.WholesaleInventory)))

        End With
    End Sub
    ''' <summary>
    ''' Eight captions, also used for any undeclared edition value; the order here is the order
    ''' shown in the combo.
    ''' </summary>
    Private Shared Sub TigerPropertyProfessionalModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.MLSProperty)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.OwnerFinanceProperty)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.Foreclosure)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.PropertyLead)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.RehabProperty)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.RetailInventory)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.WholesaleInventory)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.WorkEquityProperty)))
        End With
    End Sub

    ''' <summary>
    ''' Prospect, Wholesaler and SubTo each offer only the SellerLead caption.
    ''' </summary>
    Private Shared Sub TigerSellerProspectModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)))

        End With
    End Sub
    ''' <summary>
    ''' Foreclosure is the only edition whose seller list lacks SellerLead.
    ''' </summary>
    Private Shared Sub TigerSellerForeclosureModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.Foreclosure)))

        End With
    End Sub
    Private Shared Sub TigerSellerWholesalerModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)))

        End With
    End Sub
    Private Shared Sub TigerSellerSubToModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)))

        End With
    End Sub
    Private Shared Sub TigerSellerStandardModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.Foreclosure)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)))


        End With
    End Sub
    ''' <summary>
    ''' Identical to the Standard seller list; the two editions differ only in their property
    ''' modules.
    ''' </summary>
    Private Shared Sub TigerSellerProfessionalModules(ByVal uControl As ImageComboBoxEdit)
        With uControl
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.Foreclosure)))
            .Properties.Items.Add(New ImageComboBoxItem(Builder.SellerModuleTypes.GetModuleName(Builder.SellerModuleTypes.SellerModules.SellerLead)))
        End With
    End Sub
End Class
