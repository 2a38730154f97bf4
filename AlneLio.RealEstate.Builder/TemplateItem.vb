' Menu entries for document templates. They reuse the MenuItem shape but point at frmList-based
' forms. TemplateItem overrides ListForm and NewDetail to use its own TemplateList field, so the
' base class's frmContactList field stays unset and NewDetail calls NewEntity instead of NewItem.
' Each subclass constructor creates its template list form and sets the caption, image key and
' Tag.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.BelnoZo
Imports System.Windows.Forms

Public Class TemplateItem
 Inherits MenuItem

 ''' <summary>
 ''' Holds the form set through ListForm, whose setter converts the value to frmList, so a form of
 ''' any other type cannot be stored.
 ''' </summary>
 Protected TemplateList As frmList

 Public Overrides Property ListForm() As Form
  Get
   Return TemplateList
  End Get
  Set(ByVal value As Form)
   TemplateList = value
  End Set
 End Property

 ''' <summary>
 ''' Runs whenever NewDetail is called through a MenuItem reference to a template entry, so the base
 ''' NewItem call is bypassed.
 ''' </summary>
 Public Overrides Sub NewDetail()
  TemplateList.NewEntity()
 End Sub

End Class

Public Class BuyingTemplateItem
 Inherits TemplateItem

 Public Sub New()
  ListForm = New frmPurchaseTemplateList
  Text = "Buying Template"
  ImageKey = "BuyingTemplate"
  Tag = Me
 End Sub

End Class

Public Class SellingTemplateItem
 Inherits TemplateItem

 Public Sub New()
  ListForm = New frmSellingTemplateList
  Text = "Selling Template"
  ImageKey = "SellingTemplate"
  Tag = Me
 End Sub

End Class

Public Class ShortSaleTemplateItem
 Inherits TemplateItem

 Public Sub New()
  ListForm = New frmShortsaleTemplateList
  Text = "Short Sale Template"
  ImageKey = "ShortSaleTemplate"
  Tag = Me
 End Sub

End Class

Public Class LetterTemplateItem
 Inherits TemplateItem

 Public Sub New()
  ListForm = New frmLetterTemplateList
  Text = "Letter Template"
  ImageKey = "LetterTemplate"
  Tag = Me
 End Sub

End Class

Public Class EnvelopeTemplateItem
 Inherits TemplateItem

 Public Sub New()
  ListForm = New frmEnvelopeTemplateList
  Text = "Envelope Template"
  ImageKey = "EnvelopeTemplate"
  Tag = Me
 End Sub


End Class
