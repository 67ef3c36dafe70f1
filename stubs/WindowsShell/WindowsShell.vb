' Stand-in for the Windows shell COM servers WScript.Shell, Shell.Application and
' Scripting.FileSystemObject, which this machine does not have. It is compiled into the setup
' program, so that CreateObject finds each class by its ProgId. Only the members the setup calls
' are here, and they do their work on this machine's file system.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    Public Function SpecialFolders(ByVal name As String) As String
        Return Environment.GetFolderPath(CType([Enum].Parse(GetType(Environment.SpecialFolder), name, True), Environment.SpecialFolder))
    End Function

    Public Function CreateShortcut(ByVal path As String) As WshShortcut
        Return New WshShortcut With {.FullName = path}
    End Function

    Public Function ExpandEnvironmentStrings(ByVal text As String) As String
        Return Environment.ExpandEnvironmentVariables(text)
    End Function
End Class

''' <summary>
''' Save writes the shortcut as a desktop entry, this desktop's kind of shortcut file. Its program
''' runs with MONO_IOMAP=all, so that the browser's backslash paths find their files.
''' </summary>
Public Class WshShortcut
    Public FullName, TargetPath, IconLocation As String
    Public WindowStyle As Integer

    Public Sub Save()
        File.WriteAllText(FullName, "[Desktop Entry]" & vbLf & "Type=Application" & vbLf &
                          "Name=" & Path.GetFileNameWithoutExtension(FullName.Replace("\", "/")) & vbLf &
                          "Exec=env MONO_IOMAP=all mono """ & TargetPath.Replace("\", "/") & """" & vbLf & "Icon=" & IconLocation.Replace("\", "/") & vbLf)
    End Sub
End Class

<ProgId("Shell.Application")>
Public Class ShellApplication

    Public Function [NameSpace](ByVal path As String) As ShellFolder
        Return New ShellFolder With {.Self = New ShellFolderItem With {.Path = path}}
    End Function
End Class

Public Class ShellFolder
    Public Self As ShellFolderItem

    ''' <summary>
    ''' The folder's entries, named as the shell shows them, without their extension.
    ''' </summary>
    Public Function Items() As List(Of ShellFolderItem)
        Items = New List(Of ShellFolderItem)
        For Each entry In Directory.GetFileSystemEntries(Self.Path)
            Items.Add(New ShellFolderItem With {.Path = entry, .Name = Path.GetFileNameWithoutExtension(entry)})
        Next
    End Function
End Class

''' <summary>
''' This desktop offers no verbs such as "Pin to Taskbar", so Verbs is always empty.
''' </summary>
Public Class ShellFolderItem
    Public Path, Name As String

    Public Function Verbs() As List(Of Object)
        Return New List(Of Object)
    End Function
End Class

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function FileExists(ByVal path As String) As Boolean
        Return File.Exists(path)
    End Function
End Class
