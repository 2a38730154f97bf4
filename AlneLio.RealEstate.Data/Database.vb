' Manages the application's embedded Firebird data file: it finds its folder, creates or upgrades
' the file to match the running product version, backs the folder up to a zip archive and restores
' it, and runs LLBLGen adapter fetch, save and delete calls against it. The shared connection
' builder and the Connection string are filled by the constructor or by ConnectionType, and every
' create, script, version check and data call reads them, so one of those must run first.
' SetupDatabase drives startup by checking the folder, comparing the stored Version row with the
' product version, and then creating, updating or accepting the file. Backup and restore run on
' background workers while a progress dialog shows; the chosen archive goes through the Path
' field, and results come back to the completed handlers. Each data helper opens its own adapter
' per call, shows any error in a message box and reports failure as False or just returns.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports FirebirdSql.Data.FirebirdClient
Imports C1.C1Zip
Imports System.IO
Imports System.Reflection
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Public Class Database

    ''' <summary>
    ''' Sets the shared Connection and the shared builder's fields, so constructing any instance
    ''' changes the connection used by every shared data method.
    ''' </summary>
    Sub New(ByVal type As DatabaseType)
        Connection = GetConnectionString(type)
    End Sub

    Private SaveFileDialog1 As New SaveFileDialog
    Private OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' WithEvents wires the Handles clauses below, so DoWork runs on a pool thread and
    ''' RunWorkerCompleted runs back on the thread that started the worker.
    ''' </summary>
    Private WithEvents BackupWorker As New BackgroundWorker
    Private WithEvents RestoreWorker As New BackgroundWorker
    ''' <summary>
    ''' Archive file chosen in BackupData or RestoreData. It is written before RunWorkerAsync so the
    ''' worker thread reads it after it is set; backup and restore share this field.
    ''' </summary>
    Private Path As String
    ''' <summary>
    ''' One progress dialog instance serves both backup and restore, opened after the worker starts
    ''' and closed in each completed handler.
    ''' </summary>
    Private Progress As New dlgProgress

    ''' <summary>
    ''' Shared initializers run in textual order, so this is resolved before DataPath below
    ''' concatenates it. The result always ends with a directory separator, and DataPath relies on
    ''' that.
    ''' </summary>
    Public Shared DirectoryPath As String = GetDirectoryPath("C:\Program Files\Common Files\AlneLio\RealEstate2\")
    ''' <summary>
    ''' The same file name is the entry RestoreWorker_DoWork requires inside a backup archive.
    ''' </summary>
    Public Shared DataPath As String = DirectoryPath & "PRIVAROREALESTATE.tgr"

    ''' <summary>
    ''' The appSettings key DataDirectory of the executable's .config replaces the default folder. A
    ''' relative value is taken from the executable's folder.
    ''' </summary>
    Private Shared Function GetDirectoryPath(ByVal defaultPath As String) As String
        Dim setting As String = System.Configuration.ConfigurationManager.AppSettings("DataDirectory")
        If String.IsNullOrEmpty(setting) Then Return defaultPath
        ' Combine keeps an absolute setting as it is, and GetFullPath resolves a relative one
        ' against the program folder. Trimming and re-adding the separator leaves exactly one
        ' trailing separator; for example, base C:\App\ with setting Data\ gives C:\App\Data\.
        Return IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, setting)).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' Connections are not pooled: each closes its attachment at once on its own thread. Pooled
    ''' attachments closed later by the pool's timer or at exit can hang the embedded engine.
    ''' </summary>
    Private Shared sqlCon As New FbConnectionStringBuilder With {.Pooling = False}
    ''' <summary>
    ''' Read by every adapter call in this class; CreateDatabase, RunScript and CheckVersion use
    ''' sqlCon directly instead.
    ''' </summary>
    Friend Shared Connection As String

    Public Enum VersionCheck
        Failed
        Equal
        DatabaseIsMoreNew
        DatabaseIsOlder
        DatabaseNotFound
    End Enum

    Public Enum DatabaseType
        Local
        Web
        Network
        InternetNetwork
        SqlClient
    End Enum

    ''' <summary>
    ''' Clears the Firebird client's connection pools so no pooled attachment keeps the data file
    ''' open while it is deleted or dropped.
    ''' </summary>
    Public Shared Function CloseAllConnections() As Boolean
        FbConnection.ClearAllPools()
    End Function

    ''' <summary>
    ''' Rebuilds Connection and the shared builder the same way the constructor does, without
    ''' needing an instance.
    ''' </summary>
    Public Shared WriteOnly Property ConnectionType() As DatabaseType
        Set(ByVal Value As DatabaseType)
            Connection = GetConnectionString(Value)
        End Set
    End Property

    Public Shared Function GetDataPath() As String
        Return DataPath
    End Function

    Public Shared Function GetDataDirectory() As String
        Return DirectoryPath
    End Function

    ''' <summary>
    ''' Creates the data folder if it is missing. A failure is reported to the user and turned into
    ''' False, which makes SetupDatabase stop before any version check.
    ''' </summary>
    Private Function DirectoryExists() As Boolean
        Dim dataDirectory As New DirectoryInfo(DirectoryPath)

        If dataDirectory.Exists Then
            Return True
        Else
            Try
                IO.Directory.CreateDirectory(DirectoryPath)
                Return True
            Catch ex As Exception
                XtraMessageBox.Show("Could not create directory")
                Return False
            End Try

        End If

    End Function

    ''' <summary>
    ''' Startup sequence: the folder must exist, and then the version comparison picks the action.
    ''' Only Failed, or a create or update that fails, gives False.
    ''' </summary>
    Public Function SetupDatabase() As Boolean
        Dim result As Boolean = False

        If Not DirectoryExists() Then Return False

        Select Case CheckVersion()
            Case VersionCheck.Equal
                result = True
            Case VersionCheck.Failed
                result = False
            Case VersionCheck.DatabaseIsOlder
                result = UpdateDatabase()
            ' A data file newer than the program is accepted as it is, with no script run against
            ' it.
            Case VersionCheck.DatabaseIsMoreNew
                result = True
            Case VersionCheck.DatabaseNotFound
                result = CreateDatabase()
            Case Else
                result = False
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Builds a new data file: it creates the empty database, runs the embedded creation script,
    ''' and then saves the Version row and an initial admin user in one unit of work, so
    ''' CheckVersion later reads the current product version.
    ''' </summary>
    Private Function CreateDatabase() As Boolean
        Try
            Dim currentAssembly As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim scriptLines As TextReader

            ' If the resource is not present, the stream is Nothing and the StreamReader
            ' constructor throws. This happens before any file is created, so the catch finds
            ' nothing to drop.
            scriptLines = New StreamReader(currentAssembly.GetManifestResourceStream("CreateDatabase.sql"))

            ' Creates the file named by sqlCon.Database with an 8192-byte page size; this needs
            ' GetConnectionString to have filled the shared builder.
            FbConnection.CreateDatabase(sqlCon.ToString(), 8192, True, True)
            If Not RunScript(scriptLines) Then
                Throw New System.Exception("Tables were not created successfully.")
            End If

            ' Both rows go through one UnitOfWork2, so SaveUnitOfWork commits them together.
            Dim uow As New UnitOfWork2
            Dim entity As AppinfoEntity
            entity = New AppinfoEntity
            entity.PropertyName = "Version"
            entity.Value = Application.ProductVersion.ToString()
            uow.AddForSave(entity)
            Dim admin As UserEntity
            admin = New UserEntity
            admin.Userid = "Admin"
            admin.Password = "RealEstateSystem"
            admin.Skin = "Office 2007 Black"
            uow.AddForSave(admin)
            ' SaveUnitOfWork shows its own error and returns False instead of throwing, so a
            ' failed save here still reaches Return True.
            SaveUnitOfWork(uow)

            entity = Nothing

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Database Creation Error")
            ' Pools are cleared first so no open attachment holds the half-built file when it is
            ' dropped; the user can then retry on a clean folder.
            FbConnection.ClearAllPools()
            If File.Exists(sqlCon.Database) Then
                FbConnection.DropDatabase(sqlCon.ToString())
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Upgrades an older data file by offering a backup, running the embedded update script and
    ''' then stamping the Version row with the current product version.
    ''' </summary>
    Private Function UpdateDatabase() As Boolean
        Dim UpdateMessage As String = "The software update will be updating the database." & ControlChars.Cr
        UpdateMessage &= "It is recommended you backup all data prior to installing the update." & ControlChars.Cr
        UpdateMessage &= " Would you like to Backup your date now?"

        ' Only a Yes answer starts a backup; the update script runs after either answer.
        If XtraMessageBox.Show(UpdateMessage, "Update Warning", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            BackupData()
        End If

        Try
            Dim currentAssembly As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim scriptLines As TextReader

            ' The resource is looked up by its full namespaced name; a missing resource throws in
            ' the StreamReader constructor and is reported by the catch below.
            scriptLines = New StreamReader(currentAssembly.GetManifestResourceStream("AlneLio.RealEstate.Data.UpdatePrivaRoDatabase.sql"))

            If Not RunScript(scriptLines) Then
                Throw New System.Exception("Tables were not updated successfully.")
            End If

            Dim entity As AppinfoEntity
            entity = New AppinfoEntity("Version")
            ' Fetched first, so the save updates the existing row instead of inserting a second.
            GetEntity(entity)
            entity.Value = Application.ProductVersion.ToString()
            SaveEntity(entity)
            entity = Nothing

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Database Update Error")
            FbConnection.ClearAllPools()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole script, splits it into statements and runs them as one batch on a single
    ''' connection. Any failure is shown here and returned as False, and both callers then throw
    ''' their own message into their own catch, so the user sees two boxes.
    ''' </summary>
    Private Function RunScript(ByVal SQL As TextReader) As Boolean
        Dim Script As New FirebirdSql.Data.Isql.FbScript(SQL.ReadToEnd())

        Try
            Script.Parse()

            Using Con As New FbConnection(sqlCon.ToString())
                Dim Line As FirebirdSql.Data.Isql.FbStatement

                ' The batch is bound to the connection opened for this Using block and is closed
                ' with it.
                Dim batch As New FirebirdSql.Data.Isql.FbBatchExecution(Con)
                For Each Line In Script.Results
                    batch.Statements.Add(Line)
                Next

                ' Execute(True) runs with autocommit on, so each statement is committed as it
                ' completes.
                batch.Execute(True)
            End Using

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
            Return False
        End Try
    End Function

    Private Function CheckVersion() As VersionCheck
        Dim CompareVersion As New Version(Application.ProductVersion.ToString)
        Dim DatFileVersion As Version

        Try
            ' A missing file is the only case that leads SetupDatabase to CreateDatabase.
            If Not File.Exists(sqlCon.Database) Then
                Return VersionCheck.DatabaseNotFound
            End If

            Dim appInfo As New AppinfoEntity("Version")
            ' GetEntity reports its own errors and does not throw, so a failed fetch leaves Value
            ' as Nothing. New Version then throws, and the catch returns Failed.
            GetEntity(appInfo)
            DatFileVersion = New Version(appInfo.Value)

            ' Version compares all four parts numerically, so 1.10 counts as greater than 1.9.
            If DatFileVersion = CompareVersion Then Return VersionCheck.Equal
            If DatFileVersion > CompareVersion Then Return VersionCheck.DatabaseIsMoreNew
            If DatFileVersion < CompareVersion Then Return VersionCheck.DatabaseIsOlder
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            Return VersionCheck.Failed
        End Try

        Return VersionCheck.Failed
    End Function

    ''' <summary>
    ''' Asks for a zip target, stores it in Path, starts the backup worker and shows the progress
    ''' dialog; the work itself happens in BackupWorker_DoWork.
    ''' </summary>
    Public Sub BackupData()

        With SaveFileDialog1
            .Filter = "Zipped Backup Files (*.zip)|*.zip"
            .Title = "Backup Data"
        End With

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Path = SaveFileDialog1.FileName

            Try
                ' Throws InvalidOperationException if a backup is still running; the catch shows
                ' it and no second dialog opens.
                BackupWorker.RunWorkerAsync()
                Progress.ProgressText = "Please wait while your data is being backed up..."
                Progress.StartProgress()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Data Backup Error")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Writes every file directly inside the data folder into a new archive at the chosen file
    ''' name. Subfolders are not included, because GetFiles does not recurse.
    ''' </summary>
    Private Sub BackupWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackupWorker.DoWork
        Dim archive As New C1ZipFile
        archive.Create(SaveFileDialog1.FileName)
        ' Each file is added by its full path, and the archive entry keeps only the file name,
        ' which is the name RestoreWorker_DoWork looks for.
        For Each SourceFile As String In Directory.GetFiles(DirectoryPath)
            archive.Entries.Add(SourceFile)
        Next

    End Sub

    Private Sub BackupWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackupWorker.RunWorkerCompleted
        ' This runs whether DoWork finished or threw, so the progress dialog always closes and
        ' an error DoWork threw is shown.
        Progress.Close()
        If e.Error IsNot Nothing Then XtraMessageBox.Show(e.Error.ToString, "Data Backup Error")
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then for an archive, and starts the restore worker. Cancelling either
    ''' prompt ends the method with nothing changed.
    ''' </summary>
    Public Sub RestoreData()

        If XtraMessageBox.Show("Restoring will delete all data saved after the backup date.", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            With OpenFileDialog1
                .Filter = "Zipped Backup Files (*.zip)|*.zip"
                .Title = "Restore from Backup"
            End With

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = OpenFileDialog1.FileName
                Try
                    RestoreWorker.RunWorkerAsync()
                    Progress.ProgressText = "Please wait while your backup is being restored..."
                    Progress.StartProgress()
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "Data Restore Error")
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the archive before touching any data: it must be a zip, contain the main data file,
    ''' and have every entry resolve inside the data folder. Only after all checks pass are the
    ''' current files deleted and replaced.
    ''' </summary>
    Private Sub RestoreWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles RestoreWorker.DoWork
        ' A non-zip file exits with no Result set, so the completed handler shows no message.
        If Not C1.C1Zip.C1ZipFile.IsZipFile(Path) Then Exit Sub

        Dim archive As New C1.C1Zip.C1ZipFile
        Dim backupSelected As Boolean = False

        archive.Open(Path)
        ' Entry names are compared exactly, including case, against the data file name.
        For Each entry As C1.C1Zip.C1ZipEntry In archive.Entries
            If entry.FileName = "PRIVAROREALESTATE.tgr" Then
                backupSelected = True
                Exit For
            End If
        Next
        If backupSelected = False Then
            e.Result = "Please select a valid backup archive."
            Exit Sub
        End If

        ' Any entry with a path that leads outside the data folder rejects the whole archive
        ' before deletion, so the current data stays as it is.
        For Each entry As C1.C1Zip.C1ZipEntry In archive.Entries
            If Not IsInsideDataDirectory(entry.FileName) Then
                e.Result = "Please select a valid backup archive."
                Exit Sub
            End If
        Next

        ' Releases pooled attachments so the data file can be deleted below.
        CloseAllConnections()

        ' Removes only files directly in the folder; subfolders and their contents remain.
        For Each dataFile As String In IO.Directory.GetFiles(DirectoryPath)
            IO.File.Delete(dataFile)
        Next

        For Each entry As C1.C1Zip.C1ZipEntry In archive.Entries
            ' DirectoryPath already ends with a separator, so the target contains a doubled
            ' separator, which Windows path handling tolerates.
            archive.Entries.Extract(entry.FileName, DirectoryPath & "\" & entry.FileName)
        Next

        ' Runs the startup checks again on the restored file, so an archive from an older version
        ' is updated. Its Boolean result is not used here.
        SetupDatabase()
    End Sub

    Private Sub RestoreWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles RestoreWorker.RunWorkerCompleted
        Progress.Close()
        If e.Error IsNot Nothing Then XtraMessageBox.Show(e.Error.ToString, "Data Restore Error")
        ' A refusal is told here, on the form's thread, once the progress dialog is gone.
        If e.Error Is Nothing AndAlso TypeOf e.Result Is String Then XtraMessageBox.Show(CStr(e.Result), "Backup File Error")
    End Sub

    ''' <summary>
    ''' Resolves the entry against the data folder and accepts it only if the full path still starts
    ''' with that folder. For example, ..\x.tgr resolves to the parent folder and is rejected.
    ''' Invalid path characters throw and give False.
    ''' </summary>
    Private Shared Function IsInsideDataDirectory(ByVal entryName As String) As Boolean
        Try
            ' GetFullPath collapses the doubled separator. The trailing separator check below
            ' makes the StartsWith test match the folder itself and not a sibling folder whose
            ' name begins with the same text.
            Dim basePath As String = IO.Path.GetFullPath(DirectoryPath & "\")
            If Not basePath.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then
                basePath &= IO.Path.DirectorySeparatorChar
            End If
            Dim targetPath As String = IO.Path.GetFullPath(DirectoryPath & "\" & entryName)
            ' The comparison ignores case because Windows file paths are case-insensitive.
            Return targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Fills the shared builder and returns its text. Local and every type other than Web give the
    ''' same embedded connection to DataPath.
    ''' </summary>
    Private Shared Function GetConnectionString(ByVal Database As DatabaseType) As String
        Select Case Database
            ' Returns without touching sqlCon, so the builder keeps whatever an earlier call set,
            ' and the methods that read sqlCon directly still use it.
            Case DatabaseType.Web
                Return ""
            Case DatabaseType.Local
                sqlCon.ServerType = FbServerType.Embedded
                sqlCon.Database = DataPath
                sqlCon.UserID = "PrivaRo"
                sqlCon.Password = "DATABASE_PASSWORD"
                sqlCon.Charset = "UTF8"
                Return sqlCon.ToString
            Case Else
                sqlCon.ServerType = FbServerType.Embedded
                sqlCon.Database = DataPath
                sqlCon.UserID = "PrivaRo"
                sqlCon.Password = "DATABASE_PASSWORD"
                sqlCon.Charset = "UTF8"
                Return sqlCon.ToString
        End Select
    End Function

    ''' <summary>
    ''' Commits without the autoCommit flag that SaveUnitOfWork passes, and gives any error only as
    ''' False, with no message shown.
    ''' </summary>
    Public Shared Function CommitUnitOfWork(ByVal Work As UnitOfWork2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Work.Commit(Adapter)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#Region "Fetch"
    ''' <summary>
    ''' Each GetCollection overload ignores a Nothing collection and discards the loader's Boolean
    ''' result, so callers learn of a failure only through the message box.
    ''' </summary>
    Public Shared Sub GetCollection(ByVal Entities As IEntityCollection2)
        If Entities Is Nothing Then Exit Sub
        LoadCollection(Entities)
    End Sub

    ''' <summary>
    ''' count is passed as the maximum number of rows, with no filter or sort.
    ''' </summary>
    Public Shared Sub GetCollection(ByVal Entities As IEntityCollection2, ByVal count As Integer)
        If Entities Is Nothing Then Exit Sub
        LoadCollection(Entities, count)
    End Sub

    Public Shared Sub GetCollection(ByVal Entities As IEntityCollection2, ByVal relation As IRelationPredicateBucket)
        If Entities Is Nothing Then Exit Sub
        LoadCollection(Entities, relation)
    End Sub

    Public Shared Sub GetCollection(ByVal Entities As IEntityCollection2, ByVal relation As IRelationPredicateBucket, ByVal Prefetch As IPrefetchPath2)
        If Entities Is Nothing Then Exit Sub
        LoadCollection(Entities, relation, Prefetch)
    End Sub

    ''' <summary>
    ''' Each loader opens a new adapter on the shared Connection, fills the given collection in
    ''' place and closes the connection before the adapter is disposed.
    ''' </summary>
    Private Shared Function LoadCollection(ByVal entities As IEntityCollection2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.FetchEntityCollection(entities, Nothing)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Records")
            Return False
        End Try
    End Function

    Private Shared Function LoadCollection(ByVal entities As IEntityCollection2, ByVal count As Integer) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                ' The two Nothing arguments mean no filter and no sort, so this returns up to
                ' count rows in the order the database gives them.
                Adapter.FetchEntityCollection(entities, Nothing, count, Nothing)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Records")
            Return False
        End Try
    End Function

    Private Shared Function LoadCollection(ByVal entities As IEntityCollection2, ByVal relation As IRelationPredicateBucket) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.FetchEntityCollection(entities, relation)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Records")
            Return False
        End Try
    End Function

    Private Shared Function LoadCollection(ByVal entities As IEntityCollection2, ByVal relation As IRelationPredicateBucket, ByVal Prefetch As IPrefetchPath2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.FetchEntityCollection(entities, relation, Prefetch)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Records")
            Return False
        End Try
    End Function

#End Region

#Region "Save"
    ''' <summary>
    ''' A Nothing collection returns the function's default, False, without touching the database.
    ''' </summary>
    Public Shared Function SaveCollection(ByVal Entities As IEntityCollection2) As Boolean
        If Entities Is Nothing Then Exit Function
        Return SaveEntityCollection(Entities)
    End Function

    ''' <summary>
    ''' Commit with autoCommit True commits the unit's transaction. An error is shown and returned
    ''' as False instead of being thrown, which CreateDatabase relies on.
    ''' </summary>
    Public Shared Function SaveUnitOfWork(ByVal uow As UnitOfWork2) As Boolean
        Try
            Using adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                adapter.ConnectionString = Connection
                ' Every entity queued with AddForSave is saved in this commit.
                uow.Commit(adapter, True)
                adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Records")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the changed entities and the related ones, refetching them after the save, and treats
    ''' a saved count of zero as failure.
    ''' </summary>
    Private Shared Function SaveEntityCollection(ByVal Entities As IEntityCollection2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                ' The result is the number of entities saved, so a collection with nothing changed
                ' returns 0 and gives False even though no error occurred.
                Return (Adapter.SaveEntityCollection(Entities, True, True) <> 0)
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Records")
            Return False
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' A Nothing collection returns the default False; otherwise it deletes each entity in the
    ''' collection in one adapter call.
    ''' </summary>
    Public Shared Function DeleteCollection(ByVal Entities As IEntityCollection2) As Boolean
        If Entities Is Nothing Then Exit Function
        Return DeleteEntityCollection(Entities)
    End Function

    Private Shared Function DeleteEntityCollection(ByVal Entities As IEntityCollection2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.DeleteEntityCollection(Entities)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Deleting Record")
            Return False
        End Try
    End Function
#End Region

#Region "Single Entity"
    ''' <summary>
    ''' The save refetches the entity and recurses into related entities, so keys generated by the
    ''' database are filled in afterwards.
    ''' </summary>
    Public Shared Function SaveEntity(ByVal Entity As IEntity2) As Boolean
        If Entity Is Nothing Then Return False
        Return SaveSingleEntity(Entity)
    End Function

    Private Shared Function SaveSingleEntity(ByVal Entity As IEntity2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                ' Returning inside Using still disposes the adapter before the value reaches the
                ' caller.
                Return Adapter.SaveEntity(Entity, True, True)
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Record")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A Nothing entity gives the function's default, False.
    ''' </summary>
    Public Shared Function DeleteEntity(ByVal Entity As IEntity2) As Boolean
        If Entity Is Nothing Then Exit Function
        Return DeleteSingleEntity(Entity)
    End Function

    Private Shared Function DeleteSingleEntity(ByVal Entity As IEntity2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Return Adapter.DeleteEntity(Entity)
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Deleting Record")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the entity in place from the primary key already set on it, as CheckVersion and
    ''' UpdateDatabase do for the Version row.
    ''' </summary>
    Public Shared Sub GetEntity(ByVal Entity As IEntity2)
        If Entity Is Nothing Then Exit Sub
        LoadSingleEntity(Entity)
    End Sub

    ''' <summary>
    ''' Without a prefetch path, this overload fetches nothing at all, not even the entity itself.
    ''' </summary>
    Public Shared Sub GetEntity(ByVal Entity As IEntity2, ByVal Prefetch As IPrefetchPath2)
        If Entity Is Nothing Then Exit Sub
        ' Callers that want only the entity must use the one-argument overload.
        If Prefetch Is Nothing Then Exit Sub
        LoadSingleEntity(Entity, Prefetch)
    End Sub

    ''' <summary>
    ''' Errors are shown and turned into False, which the public GetEntity discards. A missing row
    ''' therefore leaves the entity's fields unset instead of raising an error.
    ''' </summary>
    Private Shared Function LoadSingleEntity(ByVal Entity As IEntity2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.FetchEntity(Entity)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Record")
            Return False
        End Try
    End Function

    Private Shared Function LoadSingleEntity(ByVal Entity As IEntity2, ByVal Prefetch As IPrefetchPath2) As Boolean
        Try
            Using Adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                Adapter.ConnectionString = Connection
                Adapter.FetchEntity(Entity, Prefetch)
                Adapter.CloseConnection()
            End Using
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Record")
            Return False
        End Try
    End Function
#End Region
End Class
