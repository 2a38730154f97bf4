Imports System.IO
Imports System.Windows.Forms
Imports FirebirdSql.Data.FirebirdClient
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Helpers shared by the database tests: a new data folder per call, and a stand-in user who
''' answers the message boxes the program shows.
''' </summary>
Friend Module DatabaseTestHelper
    ''' <summary>The data folder and file as the test assembly's .config set them.</summary>
    Friend ConfiguredDirectory As String
    Friend ConfiguredDataPath As String

    ''' <summary>A member (field or property, any access) of the object or its base classes, by name.</summary>
    Friend Function Part(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = owner.GetType()
        Const flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly
        While t IsNot Nothing
            Dim p As Reflection.PropertyInfo = t.GetProperty(name, flags)
            If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
            Dim f As Reflection.FieldInfo = t.GetField(name, flags)
            If f IsNot Nothing Then Return f.GetValue(owner)
            t = t.BaseType
        End While
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    ''' <summary>Points Database at a new, not yet existing folder under the temporary folder.</summary>
    Friend Function UseTempFolder() As String
        If ConfiguredDirectory Is Nothing Then
            ConfiguredDirectory = Database.GetDataDirectory()
            ConfiguredDataPath = Database.GetDataPath()
        End If
        Dim folder As String = Path.Combine(Path.GetTempPath(), "alnelio-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Database.DirectoryPath = folder
        Database.DataPath = folder & "PRIVAROREALESTATE.tgr"
        Database.ConnectionType = Database.DatabaseType.Local
        Return folder
    End Function

    ''' <summary>
    ''' A test class's first call makes the database in a new temporary folder and logs Admin in; each later
    ''' call points Database at that folder again. Returns the folder.
    ''' </summary>
    Friend Function UseSetupDatabase(ByVal folder As String, ByVal captions As IEnumerable(Of String)) As String
        If folder Is Nothing Then
            folder = UseTempFolder()
            Assert.True(New Database(Database.DatabaseType.Local).SetupDatabase(), String.Join(" | ", captions))
            Assert.True(CurrentUser.GetCurrentUser.LogIn("Admin", "RealEstateSystem"))
        Else
            Database.DirectoryPath = folder
            Database.DataPath = folder & "PRIVAROREALESTATE.tgr"
            Database.ConnectionType = Database.DatabaseType.Local
        End If
        Return folder
    End Function

    ''' <summary>Disposes every form still open.</summary>
    Friend Sub DisposeOpenForms()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Until disposed, closes every modal window shown on this thread with the given answer and
    ''' records its caption in Captions.
    ''' </summary>
    Friend Class DialogAnswer
        Implements IDisposable
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Private ReadOnly Answer As DialogResult
        Public ReadOnly Captions As New List(Of String)

        Public Sub New(ByVal answer As DialogResult)
            Me.Answer = answer
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If form.Modal Then
                    Captions.Add(form.Text)
                    form.DialogResult = Answer
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    Friend Function CountTables() As Integer
        Dim builder As New FbConnectionStringBuilder
        builder.ServerType = FbServerType.Embedded
        builder.Database = Database.GetDataPath()
        builder.UserID = "PrivaRo"
        builder.Charset = "UTF8"
        builder.Pooling = False
        Using connection As New FbConnection(builder.ToString())
            connection.Open()
            Using command As New FbCommand("SELECT COUNT(*) FROM RDB$RELATIONS WHERE RDB$SYSTEM_FLAG = 0", connection)
                Return Convert.ToInt32(command.ExecuteScalar())
            End Using
        End Using
    End Function
End Module

<Collection("Database")>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>Declines the backup the update offers; any other message closes at once.</summary>
    Private ReadOnly Answer As New DialogAnswer(DialogResult.No)

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
    End Sub

    <Fact>
    Public Sub DataFolderComesFromTheConfigSetting()
        UseTempFolder()
        Dim expected As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestData")) & Path.DirectorySeparatorChar
        Assert.Equal(expected, ConfiguredDirectory)
        Assert.Equal(expected & "PRIVAROREALESTATE.tgr", ConfiguredDataPath)
    End Sub

    <Fact>
    Public Sub SetupCreatesThenKeepsThenUpdatesTheFile()
        Dim folder As String = UseTempFolder()
        Dim db As New Database(Database.DatabaseType.Local)

        ' First start: the folder and the file are created with the tables, the Version row and Admin.
        Assert.True(db.SetupDatabase(), String.Join(" | ", Answer.Captions))
        Assert.True(File.Exists(folder & "PRIVAROREALESTATE.tgr"))
        Assert.Equal(65, CountTables())
        Dim version As New AppinfoEntity("Version")
        Database.GetEntity(version)
        Assert.Equal(Application.ProductVersion, version.Value)
        Dim admin As New UserEntity("Admin")
        Database.GetEntity(admin)
        Assert.Equal("RealEstateSystem", admin.Password)

        ' Second start finds the same version and keeps the data.
        Dim area As New AreaEntity
        area.Areaname = "North"
        Assert.True(Database.SaveEntity(area))
        Assert.True(db.SetupDatabase())
        Dim kept As New AreaEntity(area.Areaid)
        Database.GetEntity(kept)
        Assert.Equal("North", kept.Areaname)

        ' A file of an older version runs the update script and takes the current version.
        version.Value = "1.0.0.0"
        Assert.True(Database.SaveEntity(version))
        Assert.True(db.SetupDatabase())
        Assert.Equal({"Update Warning"}, Answer.Captions)
        Dim updated As New AppinfoEntity("Version")
        Database.GetEntity(updated)
        Assert.Equal(Application.ProductVersion, updated.Value)
        kept = New AreaEntity(area.Areaid)
        Database.GetEntity(kept)
        Assert.Equal("North", kept.Areaname)
    End Sub

End Class
