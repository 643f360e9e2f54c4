Imports System.Runtime.InteropServices

Public Class class_settings
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    Public Function GetValue(ByVal root As String, ByVal key As String, Optional ByVal pfad As String = ".\settings.ini")
        Dim Returnedstring As String
        Dim LengthOfReturnedstring As Int32
        ' The 1024-space buffer limits how long a returned value can be.
        Returnedstring = Space(1024)
        ' The empty default means a missing key returns length 0, so the result is an empty
        ' string. The default path is resolved against the current directory.
        LengthOfReturnedstring = GetPrivateProfileString(root, key, "", Returnedstring, Returnedstring.Length, pfad)
        Return Returnedstring.Substring(0, LengthOfReturnedstring)
    End Function
End Class
