''' <summary>
''' Declares class Form5, holding a single private Integer field named t.
''' </summary>
Public Class Form5
    Private t As Integer
End Class
