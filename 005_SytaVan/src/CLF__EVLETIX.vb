''' <summary>
''' The entity of the zoom window as this part overrides it: the host creates it in place of its own
''' CLE__EVLETIX (FRO__EVLETIX.oClfEvletix reads it back with its own type).
''' </summary>
Public Class CLF__EVLETIX
    Inherits CLE__EVLETIX
End Class
