''' <summary>
''' Stand-in for the Windows Script Host shell object, which needs COM and Windows. It has only what the form
''' calls: the desktop folder, and shortcuts that are saved as plain text, one "name=value" line a property.
''' </summary>
<ProgId("WScript.Shell")>
Public Class WshShell
    ''' <summary>The form asks for "Desktop" only: the user's desktop, made if missing, as Windows always has one.</summary>
    Public Function SpecialFolders(folder As String) As String
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        IO.Directory.CreateDirectory(desktop)
        Return desktop
    End Function

    Public Function CreateShortcut(path As String) As WshShortcut
        Return New WshShortcut(path)
    End Function
End Class

Public Class WshShortcut
    ReadOnly path As String

    Public Property Arguments As String
    Public Property Description As String
    Public Property TargetPath As String
    Public Property WindowStyle As Integer
    Public Property WorkingDirectory As String

    Sub New(path As String)
        Me.path = path
    End Sub

    Public Sub Save()
        IO.File.WriteAllLines(path, {"TargetPath=" & TargetPath, "Arguments=" & Arguments, "Description=" & Description,
                                     "WindowStyle=" & WindowStyle, "WorkingDirectory=" & WorkingDirectory})
    End Sub
End Class
