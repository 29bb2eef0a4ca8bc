''' <summary>
''' Stand-in for the host game's state, which the game program itself creates and hands to
''' RepublicaClass. It is not rebuilt here: RepublicaClass only keeps it and calls no member of it.
''' </summary>
Public Class GameClass
End Class
