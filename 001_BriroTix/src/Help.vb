''' <summary>
''' Empty class that declares no members, fields or behavior.
''' </summary>
Public Class Help

End Class
