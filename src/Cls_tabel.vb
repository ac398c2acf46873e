''' <summary>
''' One row of the worksheet. The grid binds to these properties by name. A row holds numbers
''' (berekening2), texts read from a file (load_file) or the unit texts of row 0 (eenheden), so
''' every property is an Object.
''' </summary>
Public Class Cls_tabel
    Public Property N As Object
    Public Property Commentaar As Object
    Public Property Droge_bol As Object
    Public Property Natte_bol As Object
    Public Property rel_vocht As Object
    Public Property Abs_vocht As Object
    Public Property Delta_A As Object
    Public Property Enthalpie As Object
    Public Property Delta_E As Object
    Public Property Voelbaar_Lucht As Object
    Public Property Delta_L As Object
    Public Property Voelbaar_Water As Object
    Public Property Delta_W As Object
    Public Property Latent_Waterdamp As Object
    Public Property Delta_WD As Object
    Public Property Dauwpunt As Object
    Public Property Dampspanning As Object
    Public Property Soort_Mas As Object
    Public Property Soort_Vol As Object
    Public Property Hoogte As Object
    Public Property luchtdruk As Object
    Public Property X_pos As Object
    Public Property Y_pos As Object
End Class
