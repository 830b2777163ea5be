' The add-in's shared settings, written by the settings dialog Form12 when 确定 is clicked.
Namespace kuaid
Module kuaid
    Public kdx01, kdy01, kdx02, kdy02 As String
    Public kdstring01, kdstring02, kdscount As String
    Public kdtypec As Integer
    Public kdlayer As String
    Public js01, js02, js03, js04 As String
    Public js11, js12, js13, js14 As String
End Module
End Namespace
