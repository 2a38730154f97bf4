' Shows a dialog where the user picks one entry from six category menus: contacts, properties,
' templates, charts, scripts and reports. The constructor fills the menus for the chosen program
' edition. A category list then decides which menu panel is in front. Callers read the choice
' through SelectedItem, which uses the same category text to find the matching list, or reach
' items directly through the per-menu accessors. The Select button or a double-click in any menu
' sets DialogResult to OK; Cancel only closes the form.
Imports AlneLio.RealEstate.BelnoZo
Public Class dlgMainMenu

    Public Sub New(ByVal Program As Programs)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The blank panel starts in front, so no menu shows until a category is picked; the change
        ' handler returns to it for any unmatched category.
        uiBlankMenu.BringToFront()
        ' Menus are filled before the sort calls below, so sorting covers the items the builders
        ' add.
        SetMenuItems(Program)
        ' Only the contact, property and template menus are sorted; charts, scripts and reports
        ' keep the order in which they were filled.
        uiContactMenu.SortAscending()
        uiPropertyMenu.SortAscending()
        uiTemplateMenu.SortAscending()

    End Sub
    Public Enum Programs
        Professional
        Standard
        Foreclosure
        SubjectTo
        Wholesaler
        RehabManager
        Mailer
    End Enum
    Private Sub SetMenuItems(ByVal program As Programs)

        ' Each builder is handed the menu control it works on, and the builder objects are not
        ' kept after this method returns.
        Select Case program

            Case Programs.Professional

                Dim ContactMenu As New ProfessionalContactMenuBuilder(uiContactMenu)
                Dim PropertyMenu As New ProfessionalPropertyMenuBuilder(uiPropertyMenu)
                Dim TemplateMenu As New ProfessionalTemplateMenuBuilder(uiTemplateMenu)
                Dim ChartMenu As New ProfessionalChartMenuBuilder(uiChartMenu)
                Dim ScriptMenu As New ProfessionalScriptMenuBuilder(uiScriptMenu)
                Dim ReportMenu As New ProfessionalReportMenuBuilder(uiReportMenu)

            Case Programs.Standard

                Dim ContactMenu As New StandardContactMenuBuilder(uiContactMenu)
                Dim PropertyMenu As New StandardPropertyMenuBuilder(uiPropertyMenu)
                Dim TemplateMenu As New StandardTemplateMenuBuilder(uiTemplateMenu)
                Dim ChartMenu As New StandardChartMenuBuilder(uiChartMenu)
                Dim ScriptMenu As New StandardScriptMenuBuilder(uiScriptMenu)
                Dim ReportMenu As New StandardReportMenuBuilder(uiReportMenu)

            ' For these editions, and for Wholesaler and RehabManager, which have no case, no
            ' builder runs, so the menus keep whatever they held after InitializeComponent.
            Case Programs.Foreclosure
            Case Programs.SubjectTo
            Case Programs.Mailer

        End Select

    End Sub
    ''' <summary>
    ''' Looks up a single entry by name through the menu's own GetItem; the collection accessor
    ''' beside it exposes the underlying ListView items instead.
    ''' </summary>
    Public Function ContactMenuItem(ByVal Name As String) As MenuItem

        Return uiContactMenu.GetItem(Name)

    End Function

    Public Function ContactItemCollection() As ListView.ListViewItemCollection

        Return uiContactMenu.Listview.Items

    End Function

    Public Function PropertyMenuItem(ByVal Name As String) As MenuItem

        Return uiPropertyMenu.GetItem(Name)

    End Function

    Public Function PropertyItemCollection() As ListView.ListViewItemCollection

        Return uiPropertyMenu.Listview.Items

    End Function

    Public Function TemplateMenuItem(ByVal Name As String) As MenuItem

        Return uiTemplateMenu.GetItem(Name)

    End Function

    Public Function TemplateItemCollection() As ListView.ListViewItemCollection

        Return uiTemplateMenu.Listview.Items

    End Function

    ''' <summary>
    ''' This overload shares its name with the parameterless collection accessor; passing a name
    ''' returns one item instead of the whole collection.
    ''' </summary>
    Public Function ChartItemCollection(ByVal Name As String) As MenuListItem

        Return uiChartMenu.GetItem(Name)

    End Function
    Public Function ChartItemCollection() As ListView.ListViewItemCollection

        Return uiChartMenu.Listview.Items

    End Function

    Public Function ScriptItemCollection(ByVal Name As String) As MenuScriptItem

        Return uiScriptMenu.GetItem(Name)

    End Function
    Public Function ScriptItemCollection() As ListView.ListViewItemCollection

        Return uiScriptMenu.Listview.Items

    End Function
    Public Function ReportItemCollection(ByVal Name As String) As MenuListItem

        Return uiReportMenu.GetItem(Name)

    End Function

    Public Function ReportItemCollection() As ListView.ListViewItemCollection

        Return uiReportMenu.Listview.Items

    End Function
    ''' <summary>
    ''' Returns Nothing when no category is selected, or when the visible list has no selected
    ''' item.
    ''' </summary>
    Public Function SelectedItem() As ListViewItem

        ' The category is matched by its display text, so these labels must stay identical to the
        ' list box items and to the labels in the change handler.
        Dim Category As Object = ListBoxControl1.SelectedItem

        Select Case Category

            Case "Contacts"
                Return FirstSelected(uiContactMenu.Listview)

            Case "Properties"

                Return FirstSelected(uiPropertyMenu.Listview)

            Case "Templates"
                Return FirstSelected(uiTemplateMenu.Listview)

            Case "Charts"
                Return FirstSelected(uiChartMenu.Listview)

            Case "Reports"
                Return FirstSelected(uiReportMenu.Listview)

            Case "Scripts"
                Return FirstSelected(uiScriptMenu.Listview)

        End Select

        Return Nothing

    End Function
    ''' <summary>
    ''' The count check prevents an index error on SelectedItems(0) when nothing is selected; with
    ''' several selected, only the first is returned.
    ''' </summary>
    Private Function FirstSelected(ByVal list As ListView) As ListViewItem

        If list.SelectedItems.Count = 0 Then Return Nothing
        Return list.SelectedItems(0)

    End Function
    ''' <summary>
    ''' This keeps the visible panel in step with the category that SelectedItem later reads, so
    ''' both case lists must name the same categories.
    ''' </summary>
    Private Sub ListBoxControl1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxControl1.SelectedValueChanged

        Dim Category As Object = ListBoxControl1.SelectedItem

        Select Case Category
            Case "Contacts"

                uiContactMenu.BringToFront()

            Case "Properties"

                uiPropertyMenu.BringToFront()

            Case "Templates"

                uiTemplateMenu.BringToFront()

            Case "Scripts"
                uiScriptMenu.BringToFront()

            Case "Reports"

                uiReportMenu.BringToFront()

            Case "Charts"

                uiChartMenu.BringToFront()

            Case Else
                uiBlankMenu.BringToFront()
        End Select

    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        ' On a form shown with ShowDialog, this closes it and returns OK, even if nothing is
        ' selected, so SelectedItem can still return Nothing afterwards.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' No result is set here, so a form shown with ShowDialog returns Cancel when closed this
        ' way.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The item argument is not used; the caller reads the choice through SelectedItem, which
    ''' relies on the list's current selection.
    ''' </summary>
    Private Sub uiContactMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiContactMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub uiPropertyMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiPropertyMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub uiTemplateMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiTemplateMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub uiChartMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiChartMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub uiReportMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiReportMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub uiScriptMenu_Double_Click(ByVal item As System.Windows.Forms.ListViewItem) Handles uiScriptMenu.Double_Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
End Class
