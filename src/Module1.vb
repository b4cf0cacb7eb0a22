''' <summary>
''' Holds program-wide shared state: a Hashtable, a False-initialised flag and an empty string.
''' </summary>
Module Module1
    Public woordenlijst As New Hashtable
    Public wijzigingenAangebracht As Boolean = False
    Public invoer As String = ""
End Module
