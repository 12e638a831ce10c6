' On a button click, the form reads its check boxes and performs one repair. It either writes "0"
' to the per-user DisableTaskMgr policy value, or writes a desktop .lnk file that points at a
' special folder. The boxes are tested in a fixed order, so only the first ticked one in that
' order takes effect. Shortcuts are built through the Windows Script Host shell, which prepares a
' shortcut in memory and writes it to disk only when Save is called.
Imports System.IO
Imports Microsoft.Win32
Imports System.IO.Path
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.ComponentModel

Public Class Form1
    Dim objWMIService, colProcess
    Private Sub btnRepairwizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepairwizard.Click

        ' The test order is Task Manager, computer, documents, pictures, then music.
        If chkTaskmanager.Checked = True Then
            EnableTaskManager()
        ElseIf chkMycomputer.Checked = True Then
            CreateDesktopShortcut("::{20D04FE0-3AEA-1069-A2D8-08002B30309D}", "My Computer") ' The computer view has no folder path: the shell names it by its CLSID.
        ElseIf chkMydocuments.Checked = True Then
            CreateDesktopShortcut(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Documents")
        ElseIf chkMypictures.Checked = True Then
            CreateDesktopShortcut(My.Computer.FileSystem.SpecialDirectories.MyPictures, "My Pictures")
        ElseIf chkMymusic.Checked = True Then
            CreateDesktopShortcut(My.Computer.FileSystem.SpecialDirectories.MyMusic, "My Music")
        End If
    End Sub
    Private Sub EnableTaskManager()
        Dim TaskRegKey As Microsoft.Win32.RegistryKey
        Dim TaskKeyName As String
        Dim DisableValue As String
        DisableValue = "0"
        TaskKeyName = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Try
            ' CreateSubKey opens the key if it already exists and creates it if not, so this also
            ' works when no policy key is present.
            TaskRegKey = Registry.CurrentUser.CreateSubKey(TaskKeyName)
            ' Because a String is passed, SetValue stores a text value rather than a number.
            TaskRegKey.SetValue("DisableTaskMgr", DisableValue)
            TaskRegKey.Close()
        Catch ex As Exception
            ' Any registry failure is shown to the user here instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Registry Error!")
        End Try
    End Sub
    Public Sub CreateShortcutInStartUp(ByVal Descrip As String, ByVal name As String)

        Dim WshShell As New IWshRuntimeLibrary.WshShell
        Dim MyShortcut As IWshRuntimeLibrary.IWshShortcut
        Dim DeskTopdir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)

        ' If name is "Docs", the file becomes Desktop\Docs.lnk, and its target is MyDocuments
        ' whatever is passed.
        MyShortcut = WshShell.CreateShortcut(Path.Combine(DeskTopdir, name) & ".lnk")

        MyShortcut.TargetPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        MyShortcut.WorkingDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        MyShortcut.Description = Descrip
        MyShortcut.Save()
    End Sub

    Sub CreateDesktopShortcut(ByVal path As String, ByVal name As String)
        Dim Wshell As New IWshRuntimeLibrary.WshShellClass
        Dim DeskTopdir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        ' If name is "My Music", the file becomes "<desktop>\My Music.lnk".
        Dim shortcut As IWshRuntimeLibrary.IWshShortcut = Wshell.CreateShortcut(DeskTopdir & "\" & name & ".lnk")
        shortcut.TargetPath = path
        shortcut.Save()
    End Sub
End Class
