Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Module Pathing
    <DllImport("mpr.dll", EntryPoint:="WNetGetConnection", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Public Function WNetGetConnection( _
        <MarshalAs(UnmanagedType.LPTStr)> ByVal localName As String, _
        <MarshalAs(UnmanagedType.LPTStr)> ByVal remoteName As StringBuilder, _
        ByRef length As Integer) As Integer
    End Function

    Public Function GetUNCPath(ByVal originalPath As String) As String
        Dim sb As StringBuilder = New StringBuilder(512)
        ' size starts as the buffer capacity and is passed by reference to the API call.
        Dim size As Integer = sb.Capacity

        ' look for a Drive rooted path, such as "C:\MyDir\MySubDir"
        If (originalPath.Length > 1 AndAlso originalPath(1) = ":"c) Then
            Dim c As Char = originalPath(0)
            ' Only ASCII letters are accepted as drive letters.
            If ((c >= "a"c AndAlso c <= "z"c) OrElse ((c >= "A"c AndAlso c <= "Z"c))) Then

                ' Only the two-character drive name, such as "Z:", is passed. A result of 0 means
                ' the drive is mapped and sb holds its remote name.
                Dim [error] As Integer = WNetGetConnection(originalPath.Substring(0, 2), sb, size)
                If ([error] = 0) Then
                    ' Only the drive name is replaced, so the folder keeps its leading backslash.
                    Return sb.ToString().Trim() & Path.GetFullPath(originalPath).Substring(2)
                End If
            End If
        End If

        ' can't find a UNC path, return original
        Return originalPath
    End Function
End Module
