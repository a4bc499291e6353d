''' <summary>
''' Values shared between forms; Form1's timer polls both flags.
''' </summary>
Module pubVars
    Public varLinks As String
    Public varLbUpdate As Integer
    Public varOpacity As Integer
    Public varOpacitySet As Integer

End Module
