''' <summary>
''' Declares a private map from string keys to Control objects, created empty.
''' </summary>
Module Custom_Dictionary_Event
    Private PropertyControlMap As New Dictionary(Of String, Control)
End Module
