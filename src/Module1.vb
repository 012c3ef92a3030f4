' Holds the alias name used by the playback commands and declares mciSendString from winmm.dll for
' sending MCI command strings.
Imports System.Runtime.InteropServices
Imports System.Text

Module Module1
    Public aliasName As String = "MediaFile"
    <DllImport("winmm.dll", CharSet:=CharSet.Auto)>
    Public Function mciSendString(command As String, buffer As StringBuilder, bufferSize As Integer, hwndCallback As IntPtr) As Integer
    End Function

End Module
