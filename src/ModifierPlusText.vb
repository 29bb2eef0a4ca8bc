''' <summary>
''' A score modifier with the text that explains it. A structure, so a result that is never set
''' comes back as modifier 0 and text Nothing.
''' </summary>
Public Structure ModifierPlusText
    Public modifier As Integer
    Public text As String
End Structure
