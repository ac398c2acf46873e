''' <summary>
''' Declares a class with no members, adding neither state nor behavior.
''' </summary>
Public Class info_kruisstroomwisselaar

End Class
