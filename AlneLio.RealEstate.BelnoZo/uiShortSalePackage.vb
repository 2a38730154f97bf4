''' <summary>
''' Presents a short sale package as a detail view: each property reads or writes one editor
''' control, converting its EditValue with CDate or CDec, so callers load and save the package
''' through these properties instead of touching controls. The offer description goes to a notepad
''' control, and the form list goes to a documents control, which also carries out the new, open,
''' save-as and delete actions. The class keeps no state of its own; every value lives in the child
''' controls.
''' </summary>
Public Class uiShortSalePackage
   Inherits uiDetailBase

#Region " Properties "

#Region " Short Sale Info "

   Public Property DateCollected() As Date
      Get
         ' CDate turns a Nothing EditValue into Date.MinValue, the same value the guarded setters
         ' below treat as no date.
         Return CDate(txtDateCollected.EditValue)
      End Get
      Set(ByVal Value As Date)
         txtDateCollected.EditValue = Value
      End Set
   End Property


   Public Property SubmittedDate() As Date
      Get
         Return CDate(txtSubmittedDate.EditValue)
      End Get
      Set(ByVal Value As Date)
         ' Date.MinValue means no date here, so the control keeps what it already shows rather
         ' than displaying year 1.
         If Not Value.Equals(Date.MinValue) Then
            txtSubmittedDate.EditValue = Value
         End If
      End Set
   End Property

   Public Property DiscountAmount() As Decimal
      Get
         ' CDec turns a Nothing EditValue into 0, so an empty amount reads back as zero.
         Return CDec(txtDiscountedAmount.EditValue)
      End Get
      Set(ByVal Value As Decimal)
         txtDiscountedAmount.EditValue = Value
      End Set
   End Property

   Public Property OfferAmount() As Decimal
      Get
         Return CDec(txtOfferAmount.EditValue)
      End Get
      Set(ByVal Value As Decimal)
         txtOfferAmount.EditValue = Value
      End Set
   End Property

   Public Property PayoffDate() As Date
      Get
         Return CDate(txtPayoffDate.EditValue)
      End Get
      Set(ByVal Value As Date)
         txtPayoffDate.EditValue = Value
      End Set
   End Property

   Public Property CounterOffer() As Decimal
      Get
         Return CDec(txtCounterOffer.EditValue)
      End Get
      Set(ByVal Value As Decimal)
         txtCounterOffer.EditValue = Value
      End Set
   End Property

   Public Property CounterDate() As Date
      Get
         Return CDate(txtCounterDate.EditValue)
      End Get
      Set(ByVal Value As Date)
         ' Same Date.MinValue guard as SubmittedDate.
         If Not Value.Equals(Date.MinValue) Then
            txtCounterDate.EditValue = Value
         End If
      End Set
   End Property

   Public Property AcceptanceDate() As Date
      Get
         Return CDate(txtAcceptanceDate.EditValue)
      End Get
      Set(ByVal Value As Date)
         If Not Value.Equals(Date.MinValue) Then
            txtAcceptanceDate.EditValue = Value
         End If
      End Set
   End Property

#End Region

#Region " Offer Description "

   Public Property OfferDescription() As String
      Get
         Return UiNotePad1.NoteText
      End Get
      Set(ByVal Value As String)
         UiNotePad1.NoteText = Value
      End Set
   End Property

#End Region

#Region " Documents "

   Public Property ShortSaleForms() As RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.ShortsaleformEntity)
      Get
         ' Reads straight from the documents control, the same control the Document methods below
         ' act on.
         Return UiShortSaleDocuments1.DocumentList
      End Get
      Set(ByVal Value As RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.ShortsaleformEntity))
         UiShortSaleDocuments1.DocumentList = Value
      End Set
   End Property

#End Region

#End Region


#Region " Document Methods "

   ''' <summary>
   ''' Each Document method forwards to the documents control and adds no checks of its own.
   ''' </summary>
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

#End Region

End Class
