''' <summary>
''' Declares the form class Form6 with an empty body and no members.
''' </summary>
Public Class Form6

End Class
