' Maps a path on a network-mapped drive letter to its UNC form by using the drive's remote name,
' and otherwise returns the path unchanged.
Imports System.Runtime.InteropServices
Imports System.Text
Module Pathing
    <DllImport("mpr.dll", EntryPoint:="WNetGetConnection", CharSet:=CharSet.Unicode, SetLastError:=True)> Public Function WNetGetConnection _
       (<MarshalAs(UnmanagedType.LPTStr)> ByVal localName As String, _
        <MarshalAs(UnmanagedType.LPTStr)> ByVal remoteName As StringBuilder, _
        ByRef length As Integer) As Integer
    End Function
    Public Function GetUNCPath2(ByVal originalPath As String) As String
        Dim sb As New StringBuilder(512)
        Dim size As Int32 = sb.Capacity
        If originalPath.Length > 1 AndAlso originalPath(1) = ":"c Then
            Dim c As Char = originalPath(0)
            If ((c >= "a"c) AndAlso (c <= "z"c)) OrElse ((c >= "A"c) AndAlso (c <= "Z"c)) Then
                ' Only the two-character drive part, such as "Z:", is looked up, and a result of
                ' zero means success.
                Dim error1 As Int32 = WNetGetConnection(originalPath.Substring(0, 2), sb, size)
                If error1 = 0 Then
                    Dim dir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(originalPath)
                    ' The root "Z:\" is trimmed to "Z:", so its length gives the number of
                    ' characters to drop.
                    Dim pathRoot As String = System.IO.Path.GetPathRoot(originalPath).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
                    ' For example, "Z:\docs\a.txt" with the remote name "\\srv\share" keeps
                    ' "\docs\a.txt", giving "\\srv\share\docs\a.txt".
                    Dim pathwithoutRoot As String = System.IO.Path.GetFullPath(originalPath).Substring(pathRoot.Length)
                    Return sb.ToString().Trim() + pathwithoutRoot
                End If
            End If
        End If
        ' Paths without a letter drive, or whose lookup fails, reach this line.
        Return originalPath
    End Function
End Module
