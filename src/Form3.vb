''' <summary>
''' The air-unit window of View > Air Units: the same window as Form4.
''' </summary>
Public Class Form3
    Inherits Form4
End Class
