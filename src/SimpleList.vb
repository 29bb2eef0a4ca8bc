''' <summary>
''' The list type that the politics queries hand back. No caller uses a member of it yet.
''' </summary>
Public Class SimpleList
End Class
