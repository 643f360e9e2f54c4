Imports System.Runtime.InteropServices
Public Class class_IconEntpacker

    ''' <summary>
    ''' Sequential layout mirrors the shell32 structure; the fixed 260 and 80 character strings give
    ''' Marshal.SizeOf the full size that the ANSI call writes into.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure SHFILEINFO
        Dim hIcon As IntPtr  ' : icon 
        Dim iIcon As Integer  ' : icoIndex 
        Dim dwAttributes As Integer  ' : SFGAO_ flags 
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260), VBFixedString(260)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80), VBFixedString(80)> Public szTypeName As String
    End Structure

    Private Const SHGFI_ICON As Integer = &H100
    Private Const SHGFI_SMALLICON As Integer = &H1
    Private Const SHGFI_LARGEICON As Integer = &H0
    ''' <summary>
    ''' The ANSI entry point is used. With SHGFI_ICON in the flags, the call fills hIcon with the
    ''' icon for pszPath.
    ''' </summary>
    Private Declare Function SHGetFileInfo Lib "shell32" Alias _
    "SHGetFileInfoA" (ByVal pszPath As String, _
        ByVal dwFileAttributes As Integer, _
        ByRef psfi As SHFILEINFO, ByVal ByValcbFileInfo As _
        Integer, ByVal uFlags As Integer) As Integer

    Public Function Extract(ByVal File As String, ByVal Size As IconSize) As System.Drawing.Icon

        Dim SHInfo As New SHFILEINFO
        Dim flags As Integer
        ' Only IconSize.Large selects the large icon, because SHGFI_LARGEICON is zero. Every other
        ' IconSize value falls through to the small icon.
        Select Case Size
            Case IconSize.Large
                flags = SHGFI_ICON Or SHGFI_LARGEICON
            Case Else
                flags = SHGFI_ICON Or SHGFI_SMALLICON
        End Select

        Dim cbFileInfo As Integer = Marshal.SizeOf(SHInfo)

        ' The integer result is not checked; the icon is read straight from the hIcon field that
        ' the call filled in.
        SHGetFileInfo(File, 0, SHInfo, cbFileInfo, flags)
        Extract = Icon.FromHandle(SHInfo.hIcon)
    End Function

    Public Function Extract(ByVal File As String) As Icon
        ' When no size is given, the small icon is used.
        Return Extract(File, IconSize.Small)
    End Function

End Class
