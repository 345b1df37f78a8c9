''' <summary>
''' Declares a class that adds no fields, methods or event handlers.
''' </summary>
Public Class fLargePreview

End Class
