' Wraps the embedded documents control so a hosting form can read or replace its document list and
' trigger new, open, save-as and delete actions without reaching into the child control.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors

Public Class uiShortSaleBankRequirements

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' No backing field exists here; both accessors pass straight through to the child control's
    ''' DocumentList.
    ''' </summary>
    Public Property ShortSaleForms() As EntityCollection(Of ShortsalerequirementEntity)
        Get
            Return UiShortSaleDocuments1.DocumentList
        End Get
        Set(ByVal value As EntityCollection(Of ShortsalerequirementEntity))
            UiShortSaleDocuments1.DocumentList = value
        End Set
    End Property

    Public Sub DocumentSaveAs()
        UiShortSaleDocuments1.SaveAs()
    End Sub

    Public Sub DocumentDelete()
        UiShortSaleDocuments1.DeleteSelected()
    End Sub

    Public Sub DocumentOpen()
        UiShortSaleDocuments1.OpenFile()
    End Sub

    Public Sub DocumentNew()
        UiShortSaleDocuments1.NewFile()
    End Sub

End Class
