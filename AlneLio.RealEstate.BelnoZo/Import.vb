' Import turns a delimited text file into entity objects by way of a column-mapping grid. Setting
' File opens a TextFieldParser, and Delimiter must be set before SetFileFields. SetFileFields
' reads the header row into one ImportItem per column, keyed by its zero-based position.
' MapComboItem fills the grid's dropdown from Fields, whose field keys subclasses add in their
' constructors. The grid's import button runs LoadCollection, which reads the remaining rows. It
' builds one entity per row through EntityCollection's factory and converts each mapped value to
' its field's type. EntityCollection must therefore be set before importing.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public MustInherit Class Import

#Region "Fields And Properties"
    ''' <summary>
    ''' Declared WithEvents so ImportGrid_ImportButtonClicked below can handle the grid's import
    ''' button.
    ''' </summary>
    Protected WithEvents ImportGrid As UIImportMapper = New UIImportMapper
    Protected _Delimiter As String
    Protected Parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    Private _File As String
    Protected ImportItems As ImportItemCollection = New ImportItemCollection
    ''' <summary>
    ''' Keys are field-index enum values and values are display names. Subclass constructors add to
    ''' it before they call MapComboItem.
    ''' </summary>
    Protected Fields As Hashtable = New Hashtable
    Protected Entities As IEntityCollection2
    Protected Process As New dlgProgress
    Private Delegate Sub Starter()

#End Region


    Public Sub New()
        ' Binds the first, empty item list to the grid. SetFileFields later replaces both the list
        ' and the binding.
        ImportItems.BoundDataGrid(Grid.GridControl1)
    End Sub

    Public Property EntityCollection As IEntityCollection2
        Get
            Return Entities
        End Get
        Set(ByVal value As IEntityCollection2)
            Entities = value
        End Set
    End Property

#Region "File Properties"

    Public Property Delimiter() As String
        Get
            Return _Delimiter
        End Get
        Set(ByVal value As String)
            _Delimiter = value
        End Set
    End Property

    Public Property File() As String
        Get
            Return _File
        End Get
        Set(ByVal value As String)
            _File = value
            ' Any earlier parser is closed, and the new one starts at the top of the file, so the
            ' header is the next line read.
            If Parser IsNot Nothing Then Parser.Close()
            Parser = New Microsoft.VisualBasic.FileIO.TextFieldParser(_File)
        End Set
    End Property
#End Region

    Public ReadOnly Property Grid() As UIImportMapper
        Get
            Return ImportGrid
        End Get
    End Property

    Protected Sub MapComboItem()
        ImportGrid.cbMap.Items.BeginUpdate()

        Dim Obj As DictionaryEntry

        ' Hashtable enumeration order is not insertion order, so the dropdown order need not match
        ' the order of the Add calls.
        For Each Obj In Fields
            ' Each dropdown item shows the display name and carries the field key as its value.
            ImportGrid.cbMap.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(Obj.Value), Obj.Key, -1)) 'Converting Enum Field value into Collable Object 
        Next

        ImportGrid.cbMap.Items.EndUpdate()
    End Sub

#Region "Begin Import"

    Public Sub SetFileFields()
        Dim I As Integer = 0
        ' Coming back to the page reads the header again into a new list of columns.
        ImportItems = New ImportItemCollection
        ImportItems.BoundDataGrid(Grid.GridControl1)
        ' These parser settings must be in place before the first ReadFields call, because they
        ' govern how the header is split.
        Parser.HasFieldsEnclosedInQuotes = True
        Parser.TextFieldType = FileIO.FieldType.Delimited
        Parser.Delimiters = New String() {Delimiter}

        ' Reads only the first line, which leaves the parser on the first data row for
        ' LoadCollection.
        Dim tmpArray As String() = Parser.ReadFields

        Dim Pline As String

        For Each Pline In tmpArray
            ' Keys are zero-based positions: the third header column becomes item "2".
            ' LoadCollection finds each value's item with that same I.ToString key.
            Dim Field As ImportItem = New ImportItem(I.ToString)
            Field.FieldName = Pline
            ImportItems.Add(Field)
            I += 1
        Next

    End Sub

    Protected Overridable Sub LoadCollection()

        Try
            ' Depends on SetFileFields having already consumed the header; otherwise the header
            ' would import as a data row.
            While Not Parser.EndOfData
                Dim I As Integer = 0
                ' The collection's factory decides the entity type, so every row becomes the same
                ' kind of entity.
                Dim Entity As IEntity2 = Entities.EntityFactoryToUse.Create
                Dim Fields As String() = Parser.ReadFields()
                Dim S As String
                Dim Item As ImportItem

                For Each S In Fields
                    Item = ImportItems.Item(I.ToString)
                    ' Strips currency and percent signs from both ends before conversion, so
                    ' "$250" becomes "250" and "7.5%" becomes "7.5".
                    S = S.TrimStart("$"c, "%"c)
                    S = S.TrimEnd("$"c, "%"c)
                    If Item.MappedField IsNot Nothing Then
                        Try
                            ' Conversion follows the target field's .NET type. Text outside the
                            ' target integer range raises OverflowException and reaches the
                            ' general Catch below, not the retry prompt.
                            Select Case Type.GetTypeCode(Entity.Fields(CInt(Item.MappedField)).DataType)
                                Case TypeCode.Decimal
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CDec(S)
                                Case TypeCode.Int32
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CInt(S)
                                Case TypeCode.Int16
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CShort(S)
                                Case TypeCode.Int64
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CLng(S)
                                Case TypeCode.Boolean
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CBool(S)
                                Case TypeCode.DateTime
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CDate(S)
                                Case TypeCode.Double
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = CDbl(S)
                                ' These type codes, and any type code not listed (such as Single
                                ' or Byte), leave the field unset.
                                Case TypeCode.Empty
                                Case TypeCode.Object
                                Case TypeCode.DBNull
                                Case TypeCode.String
                                    Entity.Fields(CInt(Item.MappedField)).CurrentValue = S
                            End Select
                        Catch ex As InvalidCastException
                            Dim Msg As String = String.Format("Column {0} is an invalid type.", Item.MappedField)
                            Msg &= vbCrLf
                            Msg &= String.Format("Value: {0}", S)
                            Msg &= vbCrLf
                            Msg &= "Please press retry to skip this field or cancel to skip this column entirely."
                            Dim Res As DialogResult = XtraMessageBox.Show(Msg, "Import Error", MessageBoxButtons.RetryCancel)
                            ' Cancel clears the mapping, so this column is skipped for all later
                            ' rows. Retry only skips this one value.
                            If Res = DialogResult.Cancel Then
                                Item.MappedField = Nothing
                                ex = Nothing
                            ElseIf Res = DialogResult.Retry Then
                                ex = Nothing
                            End If

                        Catch ex As Exception
                            ' Any other per-field error is shown and the row keeps going with its
                            ' next value.
                            XtraMessageBox.Show(ex.ToString, "Import Error")
                        End Try
                    End If
                    I += 1
                Next
                ' The entity is added even when some of its values failed to convert.
                Entities.Add(Entity)
            End While
            ' The parser is finished after this, so another import needs File to be set again to
            ' reopen it.
            Parser.Close()
            XtraMessageBox.Show("Information was imported successfully ", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Catches failures outside the per-field handler, such as a line the parser cannot
            ' read. Entities added before the failure stay in the collection.
            XtraMessageBox.Show(ex.ToString, "Mapping Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImportGrid_ImportButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportGrid.ImportButtonClicked
        LoadCollection()
    End Sub

#End Region

End Class
