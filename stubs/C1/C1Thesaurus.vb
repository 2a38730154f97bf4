' Stand-in for ComponentOne C1Thesaurus (namespace C1.Win.C1Thesaurus): only the members this program
' calls (006 frmDocument, frmTemplate set MainThesFile). The thesaurus file holds "word=synonym,synonym"
' lines (c1th_ae.the beside the binaries); lines without "=" are comments.
Imports System.ComponentModel
Imports System.IO

Namespace C1.Win.C1Thesaurus

    Public Class C1Thesaurus
        Inherits Component

        Private ReadOnly Entries As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
        Private m_File As String = ""

        Public Sub New()
            MainThesFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "c1th_ae.the")
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ''' <summary>The thesaurus file; setting it reads its entries (a missing file leaves none).</summary>
        Public Property MainThesFile As String
            Get
                Return m_File
            End Get
            Set(ByVal value As String)
                m_File = If(value, "")
                Entries.Clear()
                Dim file As String = m_File
                If Not System.IO.File.Exists(file) Then file = file.Replace("\"c, Path.DirectorySeparatorChar)
                If Not System.IO.File.Exists(file) Then Return
                For Each line As String In System.IO.File.ReadAllLines(file)
                    Dim i As Integer = line.IndexOf("="c)
                    If i > 0 AndAlso Not line.StartsWith("#") Then Entries(line.Substring(0, i).Trim()) = line.Substring(i + 1).Split(","c).Select(Function(s) s.Trim()).ToArray()
                Next
            End Set
        End Property

        ''' <summary>The synonyms the file gives for word; none when it has no entry.</summary>
        Public Function GetSynonyms(ByVal word As String) As String()
            Dim found As String() = Nothing
            If word IsNot Nothing AndAlso Entries.TryGetValue(word.Trim(), found) Then Return found
            Return New String() {}
        End Function

    End Class

End Namespace
