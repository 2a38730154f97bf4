''' <summary>
''' The property lead search criteria plus the property kinds (modules) to search in. All kinds
''' start ticked; uiPropertySearchList passes an empty module name for each unticked kind.
''' </summary>
Public Class dlgPropertySearch

    Public ReadOnly Property PropertyLeadCheck() As Boolean
        Get
            Return chkPropertyLead.Checked
        End Get
    End Property

    Public ReadOnly Property ForeclosureCheck() As Boolean
        Get
            Return chkForeclosure.Checked
        End Get
    End Property

    Public ReadOnly Property MLSChecked() As Boolean
        Get
            Return chkMLS.Checked
        End Get
    End Property

    Public ReadOnly Property RehabChecked() As Boolean
        Get
            Return chkRehab.Checked
        End Get
    End Property

    Public ReadOnly Property OwnerFinanceChecked() As Boolean
        Get
            Return chkOwnerFinance.Checked
        End Get
    End Property

    Public ReadOnly Property WorkEquityChecked() As Boolean
        Get
            Return chkWorkEquity.Checked
        End Get
    End Property

    Public ReadOnly Property RetailChecked() As Boolean
        Get
            Return chkRetail.Checked
        End Get
    End Property

    Public ReadOnly Property WholesaleChecked() As Boolean
        Get
            Return chkWholesale.Checked
        End Get
    End Property

End Class
