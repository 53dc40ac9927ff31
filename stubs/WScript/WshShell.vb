' Stand-in for Windows Script Host's WScript.Shell: special folders and shortcut files, for CreateObject("WScript.Shell").
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    ''' <summary>
    ''' The folder of that name, e.g. "Desktop" (made when missing, as Windows always has it).
    ''' </summary>
    Public ReadOnly Property SpecialFolders(ByVal name As String) As String
        Get
            Return Directory.CreateDirectory(Environment.GetFolderPath([Enum].Parse(GetType(Environment.SpecialFolder), name, True))).FullName
        End Get
    End Property

    Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
        Return New WshShortcut(PathLink)
    End Function

End Class

''' <summary>
''' A shortcut file: a .url is written as an internet shortcut, any other name as a text file of
''' the link's fields.
''' </summary>
Public Class WshShortcut
    Public ReadOnly FullName As String
    Public Arguments As String = ""
    Public Description As String = ""
    Public HotKey As String = ""
    Public TargetPath As String = ""
    Public WindowStyle As Integer = 1
    Public WorkingDirectory As String = ""

    Public Sub New(ByVal PathLink As String)
        FullName = PathLink
    End Sub

    Public Sub Save()
        If FullName.EndsWith(".url", StringComparison.OrdinalIgnoreCase) Then
            File.WriteAllText(FullName, "[InternetShortcut]" & vbCrLf & "URL=" & TargetPath & vbCrLf)
        Else
            File.WriteAllText(FullName, "TargetPath=" & TargetPath & vbCrLf & "Arguments=" & Arguments & vbCrLf & _
                "WorkingDirectory=" & WorkingDirectory & vbCrLf & "Description=" & Description & vbCrLf & _
                "HotKey=" & HotKey & vbCrLf & "WindowStyle=" & WindowStyle & vbCrLf)
        End If
    End Sub
End Class
