' A user control that lays out one loan packet record as typed properties, each backed by an
' editor or a child control, and passes document commands to the embedded document list. Callers
' fill the form by setting the properties and read them back to save. The class keeps no fields of
' its own, so the child controls hold all of the state.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific


Public Class uiLoanPacket

    ''' <summary>
    ''' The getter converts EditValue straight to Date. When the editor was cleared to Nothing, that
    ''' conversion gives Date.MinValue, so a blank field reads back as the same no-date value the
    ''' setter takes.
    ''' </summary>
    Public Property DateCollected() As Date
        Get
            Return txtDateCollected.EditValue
        End Get
        Set(ByVal value As Date)
            ' Date.MinValue means no date, so the editor is cleared and no date from an earlier
            ' record is left behind.
            If value <> Date.MinValue Then
                txtDateCollected.EditValue = value
            Else
                txtDateCollected.EditValue = Nothing
            End If
        End Set
    End Property
    Public Property DateSubmitted() As Date
        Get
            Return txtDateSubmitted.EditValue
        End Get
        Set(ByVal value As Date)
            If value <> Date.MinValue Then
                txtDateSubmitted.EditValue = value
            Else
                txtDateSubmitted.EditValue = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the date properties, the amount setters store zero as it is, so a zero amount is
    ''' shown rather than a blank field. A cleared editor reads back as 0.
    ''' </summary>
    Public Property PurchaseAmount() As Decimal
        Get
            Return txtPurchaseAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPurchaseAmount.EditValue = value
        End Set
    End Property
    Public Property PurchaseDate() As Date
        Get
            Return txtPurchaseDate.EditValue
        End Get
        Set(ByVal value As Date)
            If value <> Date.MinValue Then
                txtPurchaseDate.EditValue = value
            Else
                txtPurchaseDate.EditValue = Nothing
            End If
        End Set
    End Property

    Public Property DownPayment() As Decimal
        Get
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property
    Public Property AppraisalAmount() As Decimal
        Get
            Return txtAppraisalAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtAppraisalAmount.EditValue = value
        End Set
    End Property
    Public Property AppraisalDate() As Date
        Get
            Return txtAppraisalDate.EditValue
        End Get
        Set(ByVal value As Date)
            If value <> Date.MinValue Then
                txtAppraisalDate.EditValue = value
            Else
                txtAppraisalDate.EditValue = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' The text is passed through to UiNotePad1 as it is, with no trimming or null handling here.
    ''' </summary>
    Public Property Notes() As String
        Get
            Return UiNotePad1.NoteText
        End Get
        Set(ByVal value As String)
            UiNotePad1.NoteText = value
        End Set
    End Property

    ''' <summary>
    ''' The getter casts DocumentList back to the typed collection. If the child control holds any
    ''' other type, the cast throws instead of returning Nothing.
    ''' </summary>
    Public Property LoanDocuments() As EntityCollection(Of LoandocumentEntity)
        Get
            Return CType(UiLoanDocuments1.DocumentList, EntityCollection(Of LoandocumentEntity))
        End Get
        Set(ByVal value As EntityCollection(Of LoandocumentEntity))
            UiLoanDocuments1.DocumentList = value
        End Set
    End Property

    ''' <summary>
    ''' The document commands have no checks of their own. UiLoanDocuments1 alone decides what each
    ''' command does with its current list and selection.
    ''' </summary>
    Public Sub NewDocument()
        UiLoanDocuments1.NewFile()
    End Sub

    Public Sub DeleteDocument()
        UiLoanDocuments1.DeleteSelected()
    End Sub

    Public Sub OpenDocument()
        UiLoanDocuments1.OpenFile()
    End Sub


    Public Sub SaveAs()
        UiLoanDocuments1.SaveAs()
    End Sub
End Class
