' Stand-in for Windows Script Host's shell object (ProgId WScript.Shell), with only the members
' that INSTALADOR calls: CreateObject finds this class among the DLLs beside the program.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    ''' <summary>Only "Desktop" is asked for: the user's desktop folder.</summary>
    Public Function SpecialFolders(ByVal nombre As String) As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Function

    Public Function CreateShortcut(ByVal ruta As String) As WshShortcut
        Return New WshShortcut(ruta)
    End Function
End Class

''' <summary>
''' A shortcut at the path given to CreateShortcut. Save writes an .url as an [InternetShortcut]
''' file and an .lnk as a small text file of its properties.
''' </summary>
Public Class WshShortcut

    Private ReadOnly Archivo As String
    Public Property Arguments As String
    Public Property Description As String
    Public Property HotKey As String
    Public Property TargetPath As String
    Public Property WindowStyle As Integer
    Public Property WorkingDirectory As String

    Public Sub New(ByVal ruta As String)
        Archivo = ruta
    End Sub

    Public Sub Save()
        If Archivo.EndsWith(".url", StringComparison.OrdinalIgnoreCase) Then
            File.WriteAllText(Archivo, "[InternetShortcut]" & vbCrLf & "URL=" & TargetPath & vbCrLf)
        Else
            File.WriteAllText(Archivo, String.Join(vbCrLf, {
                "TargetPath=" & TargetPath,
                "Arguments=" & Arguments,
                "WorkingDirectory=" & WorkingDirectory,
                "Description=" & Description,
                "HotKey=" & HotKey,
                "WindowStyle=" & WindowStyle}) & vbCrLf)
        End If
    End Sub
End Class
