Imports System
Imports System.Runtime.InteropServices
Public Class PlaySound

    Private Const SND_FILENAME As Integer = &H20000
    Private Const SND_ALIAS As Integer = &H10000
    Private Const SND_SYNC As Integer = &H0
    Private Declare Auto Function PlaySound Lib "winmm.dll" ( _
           ByVal lpszSoundName As String, ByVal hModule As Integer, _
           ByVal dwFlags As Integer) As Integer


    Sub playMusic(ByVal fileName As String)

        ' A missing file is only logged to the console; nothing plays and nothing is thrown.
        If System.IO.File.Exists(fileName) Then
            ' SND_SYNC blocks the calling thread until the sound ends.
            Call PlaySound(fileName, 0, (SND_FILENAME Or SND_SYNC))
        Else
            Console.WriteLine("file " + fileName + "is not exists")
        End If


    End Sub
End Class
