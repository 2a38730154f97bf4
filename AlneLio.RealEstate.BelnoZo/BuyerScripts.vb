' Three buyer data-entry scripts, one per buyer kind. Each adds its own editors to the shared
' script layout, copies the entered values into a BuyerEntity and writes it to the database. Each
' constructor calls SetFields only after the base constructor has built Scriptlayout. Each
' SetFields calls the base version first, so the common buyer editors exist before the
' kind-specific ones. Save passes the entity to the base Save, fills in the kind-specific columns,
' adds the entity to the inherited unit of work and commits. RefreshScript clears the editors and
' swaps in a fresh entity stamped with the same buyer type.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Public Class OwnerFinanceBuyerScript
    Inherits BuyerScript
    Implements IScript
    ''' <summary>
    ''' One entity per caller: Save writes it, RefreshScript starts a new one for the next caller.
    ''' </summary>
    Private Buyer As New BuyerEntity
    Private MoveInDate As DateEdit
    Public Sub New(ByVal Script As OwnerFinanceBuyerScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Buyer already exists at this point. VB runs field initializers after MyBase.New returns
        ' and before the rest of the constructor, so the discriminator lands on the entity that
        ' Save will write.
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.OwnerFinance
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout

            MoveInDate = .DateBox("Move In Date")

        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        MoveInDate.Text = String.Empty
        Buyer = New BuyerEntity
        ' A new BuyerEntity carries no discriminator, so it is stamped again with the same
        ' owner-finance type the constructor used.
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.OwnerFinance
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Buyer)
        ' CType to Date throws if EditValue cannot convert, and that happens before AddForSave, so
        ' nothing is queued for this buyer.
        Buyer.Moveindate = CType(MoveInDate.EditValue, Date)

        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Buyer)
        ' A failed commit shows the full exception text to the user and is not rethrown, so Save
        ' returns normally whether or not the write succeeded.
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try

    End Sub

    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Sub DeleteScript() Implements IScript.DeleteScript
        ' Removes only this script's stored layout file. The script record itself is not touched
        ' here.
        DeleteScriptLayout()
    End Sub
End Class
Public Class WorkEquityBuyerScript
    Inherits BuyerScript
    Implements IScript
    Private Buyer As New BuyerEntity
    Private MoveInDate As DateEdit
    Private WorkType As TextEdit
    Public Sub New(ByVal Script As WorkEquityScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Set after MyBase.New for the same reason as in the owner-finance script. RefreshScript
        ' must re-stamp the same WorkEquity value on each new entity.
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.WorkEquity
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout
            MoveInDate = .DateBox("Move In Date")
            WorkType = .TextBox("Work Type")
        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        MoveInDate.Text = String.Empty
        WorkType.Text = String.Empty
        Buyer = New BuyerEntity
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.WorkEquity
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Buyer)
        Buyer.Moveindate = CType(MoveInDate.EditValue, Date)
        ' Work type is stored as raw text, while the move-in date goes through CType and can throw
        ' before the entity is queued.
        Buyer.Worktype = WorkType.Text
        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Buyer)
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try

    End Sub

    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Sub DeleteScript() Implements IScript.DeleteScript
        DeleteScriptLayout()
    End Sub
End Class
Public Class RehabBuyerScript
    Inherits BuyerScript
    Implements IScript
    Private Buyer As New BuyerEntity
    Private CompanyName As TextEdit
    Private MinimumProfit As TextEdit
    Private PropertyQuantity As TextEdit
    Public Sub New(ByVal Script As RehabBuyerScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Rehabber is the type that RefreshScript re-stamps on each replacement entity.
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Rehabber
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout

            CompanyName = .TextBox("Company Name")
            MinimumProfit = .CurrencyTextBox("Minimum Profit")
            PropertyQuantity = .NumberTextBox("Number of Properties")

        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        CompanyName.Text = String.Empty
        MinimumProfit.Text = String.Empty
        PropertyQuantity.Text = String.Empty
        Buyer = New BuyerEntity
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Rehabber
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Buyer)
        Buyer.Companyname = CompanyName.Text
        ' Both the currency and the number boxes are read through CDec(EditValue). A value that
        ' cannot convert to Decimal throws here, before AddForSave.
        Buyer.Minimumprofit = CDec(MinimumProfit.EditValue)
        Buyer.Propertyamount = CDec(PropertyQuantity.EditValue)
        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Buyer)
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try

    End Sub

    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Sub DeleteScript() Implements IScript.DeleteScript
        DeleteScriptLayout()
    End Sub
End Class
