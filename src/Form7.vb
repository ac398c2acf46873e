''' <summary>
''' Declares public class Form7 with an empty body that adds no members.
''' </summary>
Public Class Form7

End Class
