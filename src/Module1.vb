''' <summary>
''' Holds one module-level string field, visible only inside this module.
''' </summary>
Module Module1
Dim str As String
End Module
