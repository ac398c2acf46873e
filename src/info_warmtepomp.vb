''' <summary>
''' Declares a public class with no fields, methods or behaviour of its own.
''' </summary>
Public Class info_warmtepomp

End Class
