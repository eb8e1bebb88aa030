' Stand-in for the SuperPro protection key's driver class. No key is attached here.
Public Class Superpro
End Class
