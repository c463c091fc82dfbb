''' <summary>
''' Shared global settings, including the connection string that the table adapters use.
''' </summary>
Module mdlHensuu

    Public myConStr As String
    Public myPubFilterHistory As String = ""
    Public myPubFilterHistoryEx As String = ""
    Public myPubPNDBEdit As Boolean
    Public myPubOpenOption As Byte
    Public myPubRegiKey As String
    Public myPubFontList As String = ""
    Public myPubSipAuto As Boolean

End Module
