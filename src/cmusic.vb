''' <summary>
''' Holds one music entry's title, artist and MMID as public strings.
''' </summary>
Public Class cMusic
    Public Title As String
    Public Artist As String
    Public MMID As String
End Class
