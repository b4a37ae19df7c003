' Stand-in for Windows Script Host's WScript.Shell object, which CreateObject("wscript.shell")
' finds by its ProgId: only RegWrite and RegDelete, on Microsoft.Win32.Registry.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<ProgId("WScript.Shell")>
Public Class Shell

    ''' <summary>
    ''' A name that ends in "\" means the key's default value; else its last part names the value.
    ''' </summary>
    Public Sub RegWrite(name As String, value As Object)
        Using key = Root(name).CreateSubKey(KeyPath(name))
            key.SetValue(name.Substring(name.LastIndexOf("\"c) + 1), value)
        End Using
    End Sub

    ''' <summary>
    ''' Removes the key that a name ending in "\" means, else the value. A missing one raises an error.
    ''' </summary>
    Public Sub RegDelete(name As String)
        If name.EndsWith("\") Then
            Root(name).DeleteSubKeyTree(KeyPath(name))
        Else
            Using key = Root(name).OpenSubKey(KeyPath(name), True)
                key.DeleteValue(name.Substring(name.LastIndexOf("\"c) + 1))
            End Using
        End If
    End Sub

    Private Shared Function Root(name As String) As RegistryKey
        Return If(name.StartsWith("HKCR\"), Registry.ClassesRoot, Registry.CurrentUser)
    End Function

    Private Shared Function KeyPath(name As String) As String
        Dim first = name.IndexOf("\"c) + 1
        Return name.Substring(first, name.LastIndexOf("\"c) - first)
    End Function
End Class
