''' <summary>
''' A variable section of the air handling unit. Form4 creates four and uses no member yet.
''' </summary>
Public Class cls_varunit
End Class
