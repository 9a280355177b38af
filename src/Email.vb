''' <summary>
''' Holds two public fields, name and host, with no behavior or validation.
''' </summary>
Public Class Email
    Public name
    Public host As String
End Class
