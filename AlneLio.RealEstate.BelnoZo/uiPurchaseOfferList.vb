Public Class uiPurchaseOfferList

    ''' <summary>
    ''' Save and restore share this name, so renaming it leaves earlier saved grid layouts unread.
    ''' </summary>
    Const LayoutName As String = "OfferListLayout"

#Region " Properties "

    ''' <summary>
    ''' Get the selected offer in the list
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SelectedOffer() As AlneLio.RealEstate.Data.EntityClasses.PurchaseofferEntity
        Get
            ' Gives Nothing when no data row has focus, such as on an empty grid or the
            ' auto-filter row.
            Return CType(GridView1.GetRow(GridView1.FocusedRowHandle), AlneLio.RealEstate.Data.EntityClasses.PurchaseofferEntity)
        End Get
    End Property

    ''' <summary>
    ''' Open selected entity in list
    ''' </summary>
    ''' <param name="value">Entity to open</param>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        If value Is Nothing Then Exit Sub 'No selected
        Dim editor As New dlgOffer(CType(value, AlneLio.RealEstate.Data.EntityClasses.OfferEntity))
        ' Only an OK result adds the entity; cancelling leaves the list unchanged.
        If editor.ShowDialog() = DialogResult.OK Then
            AddEntity(value) 'Add entity to list
        End If
        editor.Dispose()
        editor = Nothing
    End Sub

#End Region

#Region " Methods "

    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

#End Region

End Class
