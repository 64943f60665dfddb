''' <summary>
''' Module members are global; sSystem starts as "PC".
''' </summary>
Module Globalne
    'Globalne zmienne
    Public sSystem As String = "PC"
End Module
