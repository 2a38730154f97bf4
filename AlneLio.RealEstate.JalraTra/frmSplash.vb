''' <summary>
''' Sealed splash form class that declares no members of its own here.
''' </summary>
Public NotInheritable Class frmSplash

End Class
