Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Builder
Imports AlneLio.Company.EntityClasses

''' <summary>
''' The start of the program (trial, login), the main menu's lookups and backup/restore, run
''' through the classes frmContainer and frmMain call, on a database the program's setup creates.
''' </summary>
<Collection("Database")>
Public Class StartTests

    Private Shared Function NewDatabase() As Database
        UseTempFolder()
        Dim db As New Database(Database.DatabaseType.Local)
        Using New DialogAnswer(DialogResult.No)
            Assert.True(db.SetupDatabase())
        End Using
        Return db
    End Function

    Private Shared Function TrialLeft() As String
        Dim activation As ActivationEntity = Builder.CommonBuilder.GetActivationModule(ModuleEntity.GetModuleName(ModuleEntity.ModuleTypes.JalraTra2))
        Return New Encrypt().Decrypt(activation.ActivationTrialPeriod)
    End Function

    ''' <summary>Each Trial start counts down and is saved; Cancel stops; at 0 the trial ends.</summary>
    <Fact>
    Public Sub TrialStartCountsDownCancelStopsAndZeroEnds()
        NewDatabase()
        Using answer As New DialogAnswer(DialogResult.Ignore)
            Assert.True(New ApplicationSetting().CheckActivationStatus(ModuleEntity.ModuleTypes.JalraTra2))
            Assert.Equal("21", TrialLeft())
            Assert.True(New ApplicationSetting().CheckActivationStatus(ModuleEntity.ModuleTypes.JalraTra2))
            Assert.Equal("20", TrialLeft())
            Assert.Contains("Trial Period", answer.Captions)
        End Using
        Using New DialogAnswer(DialogResult.Cancel)
            Assert.False(New ApplicationSetting().CheckActivationStatus(ModuleEntity.ModuleTypes.JalraTra2))
        End Using
        Assert.Equal("20", TrialLeft())

        Dim activation As ActivationEntity = Builder.CommonBuilder.GetActivationModule(ModuleEntity.GetModuleName(ModuleEntity.ModuleTypes.JalraTra2))
        activation.ActivationTrialPeriod = New Encrypt().Encrypt("0")
        Assert.True(Database.SaveEntity(activation))
        Using answer As New DialogAnswer(DialogResult.Ignore)
            Assert.False(New ApplicationSetting().CheckActivationStatus(ModuleEntity.ModuleTypes.JalraTra2))
            Assert.Contains("Trial Ended", answer.Captions)
        End Using
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared Sub WaitWorker(ByVal owner As Object, ByVal field As String)
        Dim w As System.ComponentModel.BackgroundWorker = CType(owner.GetType().GetField(field, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), System.ComponentModel.BackgroundWorker)
        Dim until As Date = Date.Now.AddSeconds(60)
        While w.IsBusy AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>The shell starts on a new data folder through Trial to the main window; its Close saves the open contact lists' layouts.</summary>
    <Fact>
    Public Sub ShellStartsThroughTrialToTheMainWindowAndCloseSavesLayouts()
        Dim folder As String = UseTempFolder()
        Dim layout As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AlneLio", "SellerList.xml")
        If File.Exists(layout) Then File.Delete(layout)
        Using answer As New DialogAnswer(DialogResult.Ignore)
            Dim shell As New AlneLio.RealEstate.JalraTra.frmContainer()
            shell.Show()
            Application.DoEvents()
            Assert.False(shell.IsDisposed, String.Join(" | ", answer.Captions))
            Assert.True(File.Exists(folder & "PRIVAROREALESTATE.tgr"))
            Assert.Contains("Trial Period", answer.Captions)
            Assert.Equal("Admin", CurrentUser.GetCurrentUser().User.Userid)
            Assert.Equal(Software.SoftwareVersion.TigerProfessional, Software.GetSoftwareVersion().SoftwareBrand)
            Dim main As Form = Assert.Single(shell.MdiChildren)
            Assert.True(main.Visible)

            Dim sellers As New frmSellerList() With {.MdiParent = shell}
            sellers.Show()
            Application.DoEvents()
            All(main).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text = "&Close").PerformClick()
            Application.DoEvents()
            Assert.True(shell.IsDisposed)
        End Using
        Assert.True(File.Exists(layout))
    End Sub

    ''' <summary>Cancel on the activation dialog closes the shell in its Load; showing it then ends quietly, as Application.Run shows it.</summary>
    <Fact>
    Public Sub ShellClosedByCancelInItsLoadEndsQuietly()
        UseTempFolder()
        Using answer As New DialogAnswer(DialogResult.Cancel)
            Dim shell As New AlneLio.RealEstate.JalraTra.frmContainer()
            shell.Show()
            Assert.True(shell.IsDisposed)
            Assert.Contains("Activation", answer.Captions)
        End Using
    End Sub

    ''' <summary>A skin picked in the main window's gallery is stored on the user and applied when the main window loads again.</summary>
    <Fact>
    Public Sub SkinPickedInTheGalleryIsStoredAndAppliedAgain()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Dim skin As String = DevExpress.Skins.SkinManager.Default.Skins.Cast(Of DevExpress.Skins.SkinContainer)().First(Function(c) c.SkinName.IndexOf("Office") = -1).SkinName
        Using main As New AlneLio.RealEstate.JalraTra.frmMain()
            main.Show()
            Application.DoEvents()
            All(main).OfType(Of FlowLayoutPanel)().First().Controls.OfType(Of Button)().First().PerformClick()
            WaitWorker(main, "_UpdatUserWorker")
        End Using
        Dim stored As New UserEntity("Admin")
        Database.GetEntity(stored)
        Assert.Equal(skin, stored.Skin)

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle("Caramel")
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Using main As New AlneLio.RealEstate.JalraTra.frmMain()
            main.Show()
            Application.DoEvents()
        End Using
        Assert.Equal(skin, DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
    End Sub

    ''' <summary>A skin picked while the save of the one before still runs is applied at once and is the one stored.</summary>
    <Fact>
    Public Sub SkinPickedWhileTheLastOneIsSavingIsAppliedAndStored()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Dim skin As String = DevExpress.Skins.SkinManager.Default.Skins.Cast(Of DevExpress.Skins.SkinContainer)().Where(Function(c) c.SkinName.IndexOf("Office") = -1).ElementAt(1).SkinName
        Using answer As New DialogAnswer(DialogResult.OK), main As New AlneLio.RealEstate.JalraTra.frmMain()
            main.Show()
            Application.DoEvents()
            Dim buttons As Button() = All(main).OfType(Of FlowLayoutPanel)().First().Controls.OfType(Of Button)().ToArray()
            buttons(0).PerformClick()
            buttons(1).PerformClick()
            Assert.Equal(skin, DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
            WaitWorker(main, "_UpdatUserWorker")
            Assert.Empty(answer.Captions)
        End Using
        Dim stored As New UserEntity("Admin")
        Database.GetEntity(stored)
        Assert.Equal(skin, stored.Skin)
    End Sub

    ''' <summary>Open's menu closed with Select on the Contacts page while no list is picked opens nothing.</summary>
    <Fact>
    Public Sub OpenMenuSelectedWithNoListPickedOpensNothing()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Using answer As New DialogAnswer(DialogResult.OK), main As New AlneLio.RealEstate.JalraTra.frmMain()
            main.Show()
            Application.DoEvents()
            CType(Part(Part(main, "OpenMenu"), "ListBoxControl1"), ListBox).SelectedItem = "Contacts"
            Dim before As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
            CType(Part(main, "itmOpen"), DevExpress.XtraBars.BarItem).PerformClick()
            Application.DoEvents()
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Except(before))
        End Using
    End Sub

    ''' <summary>The profile dialog that Users opens saves what is typed into it on the current user.</summary>
    <Fact>
    Public Sub ProfileDialogSavesTheCurrentUser()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Using dialog As New dlgCurrentUser()
            dialog.Show()
            Dim field As Func(Of String, Control) = Function(name) All(dialog).First(Function(c) c.Name = name)
            field("txtCompany").Text = "North Homes"
            field("txtEmail").Text = "admin@example.org"
            field("txtPhone").Text = "555-0100"
            All(field("txtCity")).First(Function(c) c.Name = "txtSelectionText").Text = "Springfield"
            CType(field("btnOK"), Button).PerformClick()
        End Using
        Dim stored As New UserEntity("Admin")
        Database.GetEntity(stored)
        Assert.Equal("North Homes", stored.Companyname)
        Assert.Equal("admin@example.org", stored.Email)
        Assert.Equal("555-0100", stored.Phone)
        Assert.Equal("Springfield", stored.City)
    End Sub

    ''' <summary>New > Contacts > Property Owner opens an empty seller detail form in its own window.</summary>
    <Fact>
    Public Sub NewMenuItemOpensAnEmptyDetailForm()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Using menu As New dlgMainMenu(dlgMainMenu.Programs.Professional)
            Dim before As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
            menu.ContactMenuItem("Property Owner").NewDetail()
            Application.DoEvents()
            Dim opened As Form() = Application.OpenForms.Cast(Of Form)().Except(before).ToArray()
            Dim detail As frmDetail = opened.SelectMany(Function(f) {f}.Concat(f.MdiChildren).Concat(All(f).OfType(Of Form)())).OfType(Of frmDetail)().FirstOrDefault()
            For Each f As Form In opened
                f.Close()
            Next
            Assert.NotNull(detail)
            Assert.Contains("Seller", detail.GetType().Name)
        End Using
    End Sub

    ''' <summary>The automatic login of frmContainer finds the Admin user the setup seeds; a wrong password is refused.</summary>
    <Fact>
    Public Sub AutoLoginFindsTheSeededAdmin()
        NewDatabase()
        Dim user As CurrentUser = CurrentUser.GetCurrentUser()
        Assert.False(user.LogIn("Admin", "wrong"))
        Assert.True(user.LogIn("Admin", "RealEstateSystem"))
        Assert.Equal("Admin", user.User.Userid)
    End Sub

    ''' <summary>Every gallery caption finds its menu item; Property Owner opens the seller list.</summary>
    <Fact>
    Public Sub GalleryCaptionsFindTheirMenuItems()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Using menu As New dlgMainMenu(dlgMainMenu.Programs.Professional)
            Assert.Equal(17, menu.ContactItemCollection().Count)
            For Each item As AlneLio.RealEstate.Builder.MenuItem In menu.ContactItemCollection()
                Assert.Same(item, menu.ContactMenuItem(item.Text))
            Next
            Assert.Equal(9, menu.PropertyItemCollection().Count)
            For Each item As AlneLio.RealEstate.Builder.MenuItem In menu.PropertyItemCollection()
                Assert.Same(item, menu.PropertyMenuItem(item.Text))
            Next
            Assert.IsType(Of frmSellerList)(menu.ContactMenuItem("Property Owner").ListForm)
            Assert.Null(menu.ContactMenuItem("No Such List"))
        End Using
    End Sub

    ''' <summary>Types the file name into the file dialog and presses its Save/Open button, as a user would; answers other windows with OK and records their captions.</summary>
    Private Class FileAnswer
        Implements IDisposable
        Private WithEvents Timer As New Timer With {.Interval = 200}
        Private ReadOnly FileName As String
        Public ReadOnly Captions As New List(Of String)
        Public Sub New(ByVal fileName As String)
            Me.FileName = fileName
            Timer.Start()
        End Sub
        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Dim name As ComboBox = All(form).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                Dim ok As Button = All(form).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" OrElse b.Text = "Open")
                If name IsNot Nothing AndAlso ok IsNot Nothing Then
                    name.Text = FileName
                    ok.PerformClick()
                Else
                    Captions.Add(form.Text)
                    form.DialogResult = DialogResult.OK
                End If
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Runs RestoreData's work on the chosen file. (Mono's open-file dialog fails now and then
    ''' under Xvfb while painting its file list, so the restore is started past its dialogs.)
    ''' </summary>
    Private Shared Sub Restore(ByVal zip As String)
        Dim db As New Database(Database.DatabaseType.Local)
        GetType(Database).GetField("Path", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(db, zip)
        Dim work As New System.ComponentModel.DoWorkEventArgs(Nothing)
        GetType(Database).GetMethod("RestoreWorker_DoWork", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(db, {Nothing, work})
        GetType(Database).GetMethod("RestoreWorker_RunWorkerCompleted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(db, {Nothing, New System.ComponentModel.RunWorkerCompletedEventArgs(work.Result, Nothing, False)})
    End Sub

    ''' <summary>A backup holds the data file; restoring it drops records saved after it; a zip without the data file is refused.</summary>
    <Fact>
    Public Sub BackupThenRestoreDropsLaterRecords()
        Dim db As Database = NewDatabase()
        Dim before As New AreaEntity With {.Areaname = "Before"}
        Assert.True(Database.SaveEntity(before))
        ' Zips go to a folder of their own: the file dialog lists the folder it was last in.
        Dim zips As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "alnelio-zips-" & Guid.NewGuid().ToString("N"))).FullName
        Dim zip As String = Path.Combine(zips, "backup.zip")

        Using New FileAnswer(zip)
            db.BackupData()
            WaitWorker(db, "_BackupWorker")
        End Using
        Dim backup As New C1.C1Zip.C1ZipFile
        backup.Open(zip)
        Assert.Contains(backup.Entries.Cast(Of C1.C1Zip.C1ZipEntry)(), Function(e) e.FileName = "PRIVAROREALESTATE.tgr")

        Dim after As New AreaEntity With {.Areaname = "After"}
        Assert.True(Database.SaveEntity(after))
        Restore(zip)
        Dim kept As New AreaEntity(before.Areaid)
        Database.GetEntity(kept)
        Assert.Equal("Before", kept.Areaname)
        Dim gone As New AreaEntity(after.Areaid)
        Database.GetEntity(gone)
        Assert.True(gone.IsNew)

        Dim other As String = Path.Combine(zips, "other.zip")
        Dim notes As String = Path.Combine(zips, "notes.txt")
        File.WriteAllText(notes, "not a backup")
        Dim wrong As New C1.C1Zip.C1ZipFile
        wrong.Create(other)
        wrong.Entries.Add(notes)
        Using answer As New DialogAnswer(DialogResult.OK)
            Restore(other)
            Assert.Contains("Backup File Error", answer.Captions)
        End Using
        Database.GetEntity(kept)
        Assert.Equal("Before", kept.Areaname)

        ' A backup into a folder that does not exist fails in the worker and is told.
        Using answer As New FileAnswer(Path.Combine(zips, "missing", "backup.zip"))
            db.BackupData()
            WaitWorker(db, "_BackupWorker")
            Assert.Contains("Data Backup Error", answer.Captions)
        End Using
    End Sub

    ''' <summary>A list opened again after its own Close is the same window, shown whole in its tab; the main window keeps its size.</summary>
    <Fact>
    Public Sub ListOpenedAgainAfterItsCloseIsShownWhole()
        UseTempFolder()
        Using New DialogAnswer(DialogResult.Ignore)
            Dim shell As New AlneLio.RealEstate.JalraTra.frmContainer()
            shell.Show()
            Application.DoEvents()
            Dim main As Form = Assert.Single(shell.MdiChildren)
            Dim size As Drawing.Size = main.Parent.ClientSize
            Dim list As New frmBankList() With {.MdiParent = shell}
            list.Show()
            Application.DoEvents()
            All(list).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text = "Close").PerformClick()
            Application.DoEvents()
            Assert.False(list.Visible)
            Assert.Equal(size, main.Size)
            list.MdiParent = shell
            list.Show()
            Application.DoEvents()
            Assert.Same(list, shell.ActiveMdiChild)
            Assert.Same(list, list.Parent.Controls(0))
            Assert.True(list.Visible)
            Assert.Equal(size, list.Size)
            Assert.Equal(size, main.Size)
            shell.Close()
        End Using
    End Sub

    ''' <summary>A contact, template or script list whose window is closed opens again from frmMain's menu, in the shell, with its rows.</summary>
    <Fact>
    Public Sub ListOpenedAgainAfterItsWindowIsClosedShowsItsRows()
        UseTempFolder()
        Using New DialogAnswer(DialogResult.Ignore)
            Dim shell As New AlneLio.RealEstate.JalraTra.frmContainer()
            shell.Show()
            Application.DoEvents()
            For Each row In {New SellerEntity With {.Firstname = "Owner", .Module = "Seller Lead"}, New LettertemplateEntity With {.Name = "Letter"}, New SellerScriptEntity With {.Scriptname = "Call"}}
                Assert.True(Database.SaveEntity(row))
            Next
            Dim menu As dlgMainMenu = Part(Assert.Single(shell.MdiChildren), "OpenMenu")
            Dim first As Form = menu.ContactMenuItem("Property Owner").ListForm
            For Each list As Form In {first, menu.TemplateMenuItem("Letter Template").ListForm, menu.ScriptItemCollection("Seller Scripts").ListForm}
                For i As Integer = 1 To 2
                    list.MdiParent = shell
                    list.Show()
                    Application.DoEvents()
                    Assert.Same(list, shell.ActiveMdiChild)
                    Assert.True(DrawnInFront(list))
                    Assert.NotEqual(0, All(list).OfType(Of DataGridView)().First().Rows.Count)
                    ' The first list stays open behind the others while they are shown again.
                    If list IsNot first OrElse i = 1 Then list.Close()
                    Application.DoEvents()
                Next
            Next
            shell.Close()
            Assert.True(shell.IsDisposed)
        End Using
    End Sub

    <Runtime.InteropServices.DllImport("libX11")>
    Private Shared Function XQueryTree(ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function

    ''' <summary>Whether an MDI child's X window is drawn topmost in its MDI client (under Mono each child is an X window).</summary>
    Private Shared Function DrawnInFront(ByVal child As Form) As Boolean
        Dim display As IntPtr = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("DisplayHandle", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim root, frame, children As IntPtr, count As Integer
        XQueryTree(display, child.Handle, root, frame, children, count)
        XQueryTree(display, child.Parent.Handle, root, IntPtr.Zero, children, count)
        Return Runtime.InteropServices.Marshal.ReadIntPtr(children, (count - 1) * IntPtr.Size) = frame
    End Function

    Private Shared Function FirstHeader(ByVal list As Form) As String
        Return All(list).OfType(Of DataGridView)().First().Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First().HeaderText
    End Function

    ''' <summary>Presses or releases the left button on a column's header, as the user drags it.</summary>
    Private Shared Sub OnHeader(ByVal grid As DataGridView, ByVal handler As String, ByVal column As DataGridViewColumn)
        Dim x As Integer = grid.GetColumnDisplayRectangle(column.Index, False).Left + 10
        GetType(DataGridView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, x, grid.ColumnHeadersHeight \ 2, 0)})
    End Sub

    ''' <summary>A contact list's column whose header is dropped on the first header takes its place, and the saved layout puts it there again in the list opened next.</summary>
    <Fact>
    Public Sub ColumnMovedByItsHeaderKeepsItsPlaceInTheSavedLayout()
        NewDatabase()
        CurrentUser.GetCurrentUser().LogIn("Admin", "RealEstateSystem")
        Dim layout As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AlneLio", "BirdogList.xml")
        If File.Exists(layout) Then File.Delete(layout)
        Dim moved As String
        Using list As New frmBirdogList()
            list.Show()
            Application.DoEvents()
            Dim grid As DataGridView = All(list).OfType(Of DataGridView)().First()
            Dim shown As DataGridViewColumn() = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToArray()
            moved = shown(2).HeaderText
            OnHeader(grid, "OnMouseDown", shown(2))
            OnHeader(grid, "OnMouseUp", shown(0))
            Assert.Equal(moved, FirstHeader(list))
            list.SaveLayout()
        End Using
        Using again As New frmBirdogList()
            again.Show()
            Application.DoEvents()
            Assert.Equal(moved, FirstHeader(again))
        End Using
    End Sub

End Class
