''' <summary>
''' A list of names, such as a Republica card pack, that callers can add to and count.
''' </summary>
Public Class SimpleStringList
    Inherits List(Of String)
End Class
