''' <summary>
''' Public class with no fields, methods or state of its own.
''' </summary>
Public Class RprReyonEtiket

End Class
