''' <summary>
''' Empty form class with no members.
''' </summary>
Public Class Form4

End Class
