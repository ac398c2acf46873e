''' <summary>
''' Declares a class with no members, adding neither state nor behavior.
''' </summary>
Public Class Info_evmelor


End Class
