' Stand-in for ComponentOne C1Thesaurus (namespace C1.Win.C1Thesaurus): only the members this program
' calls (frmDocument, frmTemplate set MainThesFile; no line of the program looks a word up).
Imports System.ComponentModel

Namespace C1.Win.C1Thesaurus

    Public Class C1Thesaurus
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ''' <summary>The thesaurus file the program names.</summary>
        Public Property MainThesFile As String = ""

    End Class

End Namespace
