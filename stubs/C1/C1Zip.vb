' Stand-in for ComponentOne C1Zip (namespace C1.C1Zip): only the members this program calls
' (Database backup and restore), doing the work with System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace C1.C1Zip

    ''' <summary>A zip file on disk. Create makes a new empty archive; Open uses an existing one.</summary>
    Public Class C1ZipFile
        Private _entries As C1ZipEntryCollection

        Public Sub Create(ByVal fileName As String)
            ' Replaces a file of the same name, as a save dialog's answer expects.
            Using stream As New FileStream(fileName, FileMode.Create)
                Call New ZipArchive(stream, ZipArchiveMode.Create).Dispose()
            End Using
            _entries = New C1ZipEntryCollection(fileName)
        End Sub

        Public Sub Open(ByVal fileName As String)
            _entries = New C1ZipEntryCollection(fileName)
        End Sub

        Public ReadOnly Property Entries() As C1ZipEntryCollection
            Get
                Return _entries
            End Get
        End Property

        Public Shared Function IsZipFile(ByVal fileName As String) As Boolean
            Try
                ZipFile.OpenRead(fileName).Dispose()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

    ''' <summary>One entry of the archive, named as stored.</summary>
    Public Class C1ZipEntry
        Private _fileName As String

        Friend Sub New(ByVal fileName As String)
            _fileName = fileName
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return _fileName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The entries of one archive file. Each call opens the file, so entries can be extracted
    ''' while the list is enumerated.
    ''' </summary>
    Public Class C1ZipEntryCollection
        Implements IEnumerable

        Private _zipFileName As String

        Friend Sub New(ByVal zipFileName As String)
            _zipFileName = zipFileName
        End Sub

        ''' <summary>Adds a file from disk, stored under its name without the folder.</summary>
        Public Sub Add(ByVal fileName As String)
            Using archive As ZipArchive = ZipFile.Open(_zipFileName, ZipArchiveMode.Update)
                Using source As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), target As Stream = archive.CreateEntry(Path.GetFileName(fileName)).Open()
                    source.CopyTo(target)
                End Using
            End Using
        End Sub

        ''' <summary>Writes the named entry to a file, replacing any file of that name.</summary>
        Public Sub Extract(ByVal entryName As String, ByVal destFileName As String)
            Using archive As ZipArchive = ZipFile.OpenRead(_zipFileName)
                archive.GetEntry(entryName).ExtractToFile(destFileName, True)
            End Using
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim list As New List(Of C1ZipEntry)
            Using archive As ZipArchive = ZipFile.OpenRead(_zipFileName)
                For Each entry As ZipArchiveEntry In archive.Entries
                    list.Add(New C1ZipEntry(entry.FullName))
                Next
            End Using
            Return list.GetEnumerator()
        End Function
    End Class

End Namespace
