' Declares a class in the WeldaLio namespace that has no members or behavior.
Namespace WeldaLio
Public Class FindLastItemsIdInDb

End Class
End Namespace
