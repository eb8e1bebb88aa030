''' <summary>
''' The input grid under its older name; the designer creates every grid as this class.
''' </summary>
Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class
