''' <summary>
''' Empty class with no members, fields or behavior of its own.
''' </summary>
Public Class FMV

End Class
