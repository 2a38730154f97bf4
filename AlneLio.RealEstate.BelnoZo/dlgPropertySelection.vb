' Loads the property leads for one module into Entities when constructed, then hands back the
' entities behind the grid rows the user selected.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Public Class dlgPropertySelection

#Region "Constructors..."

    ''' <summary>
    ''' Initializes a new instance of the <see cref="dlgPropertySelection" /> class.
    ''' </summary>
    Public Sub New(ByVal value As Builder.PropertyModuleTypes.Modules)

        ' Designer...
        InitializeComponent()

        ' Code...
        Try
            Entities = Builder.PropertyLeadBuilder.GetPropertyLeads(value)

        Catch ex As Exception
            ' A load failure is shown to the user instead of thrown, so the dialog still opens
            ' without Entities assigned.
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
        End Try

    End Sub

#End Region

#Region "Interface..."

    Public ReadOnly Property SelectedProperties() As EntityCollection(Of PropertyleadEntity)
        Get
            ' With no selection this returns Nothing rather than an empty collection, so callers
            ' must check for Nothing.
            If Me.GridView1.SelectedRowsCount = 0 Then
                Return Nothing
            End If

            Dim entities As New EntityCollection(Of PropertyleadEntity)
            For i As Integer = 0 To Me.GridView1.SelectedRowsCount - 1
                ' Each selected row handle is turned back into its bound entity through GetRow and
                ' a cast.
                entities.Add(CType(Me.GridView1.GetRow(Me.GridView1.GetSelectedRows()(i)), PropertyleadEntity))
            Next

            Return entities
        End Get
    End Property

#End Region

End Class
