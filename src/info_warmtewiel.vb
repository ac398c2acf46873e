''' <summary>
''' Declares a public class that has no members, state or logic of its own.
''' </summary>
Public Class info_warmtewiel

End Class
