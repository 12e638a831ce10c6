' Each job of shortcutfix run through Form1 as the program shows it: tick boxes, click "Fix Selected",
' then read what was written to the registry or the desktop.
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' Each test gets its own instance, so the constructor resets the desktop and the policy key before
''' every test and Dispose closes that test's form.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private Const PolicyKey As String = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
    Private ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private ReadOnly Form As New shortcutfix.Form1

    Public Sub New()
        ' Every file on the desktop is deleted, so tests can compare Directory.GetFiles against an
        ' exact list.
        For Each link In Directory.GetFiles(Desktop)
            File.Delete(link)
        Next
        ' Passing False means a missing key raises no error, and tests can later expect OpenSubKey
        ' to return Nothing.
        Registry.CurrentUser.DeleteSubKeyTree(PolicyKey, False)
        ' The form is shown because PerformClick does nothing on a button that cannot be selected,
        ' and a hidden button cannot be.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    Private Sub FixSelected(ParamArray boxes As String())
        For Each box In boxes
            ' Boxes are found by name among the form's top-level controls; an unknown name gives
            ' Nothing and fails on setting Checked.
            CType(Form.Controls(box), CheckBox).Checked = True
        Next
        CType(Form.Controls("btnRepairwizard"), Button).PerformClick()
    End Sub

    ' The fields that an independent .lnk reader, lnkinfo, finds in the file.
    Private Shared Function ReadLink(link As String) As Dictionary(Of String, String)
        Dim info As New ProcessStartInfo("lnkinfo", """" & link & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim fields As New Dictionary(Of String, String)
        Using reader = Process.Start(info)
            For Each line In reader.StandardOutput.ReadToEnd().Split(ChrW(10))
                ' The line is split at its first colon only, so "Local path: C:\Users\x" gives the
                ' key "Local path" and the value "C:\Users\x".
                Dim parts = line.Split(New Char() {":"c}, 2)
                ' A field name that appears twice keeps its last value.
                If parts.Length = 2 Then fields(parts(0).Trim()) = parts(1).Trim()
            Next
            ' Output is read to the end before waiting, so a full output pipe cannot block the
            ' child process.
            reader.WaitForExit()
            Assert.Equal(0, reader.ExitCode)
        End Using
        Return fields
    End Function

    <Fact>
    Public Sub TaskManagerBoxWritesDisableTaskMgrAsTheStringZero()
        FixSelected("chkTaskmanager")
        Using key = Registry.CurrentUser.OpenSubKey(PolicyKey)
            Assert.Equal(RegistryValueKind.String, key.GetValueKind("DisableTaskMgr"))
            Assert.Equal("0", key.GetValue("DisableTaskMgr"))
        End Using
    End Sub

    <Fact>
    Public Sub MyComputerBoxWritesADesktopLinkToTheComputerView()
        FixSelected("chkMycomputer")
        Assert.Equal("20d04fe0-3aea-1069-a2d8-08002b30309d", ReadLink(Path.Combine(Desktop, "My Computer.lnk"))("Shell folder identifier"))
    End Sub

    <Theory>
    <InlineData("chkMydocuments", "My Documents", "MyDocuments")>
    <InlineData("chkMypictures", "My Pictures", "MyPictures")>
    <InlineData("chkMymusic", "My Music", "MyMusic")>
    Public Sub ShortcutBoxWritesADesktopLinkToItsFolder(box As String, name As String, folder As String)
        FixSelected(box)
        ' Reflection reads the shared property named by the folder argument, so "MyMusic" gives
        ' SpecialDirectories.MyMusic.
        Assert.Equal(GetType(SpecialDirectories).GetProperty(folder).GetValue(Nothing), ReadLink(Path.Combine(Desktop, name & ".lnk"))("Local path"))
    End Sub

    <Fact>
    Public Sub OnlyTheFirstTickedBoxInFormOrderActs()
        FixSelected("chkMymusic", "chkMydocuments")
        ' Both boxes are ticked, yet exactly one link is expected and no policy key.
        Assert.Equal({Path.Combine(Desktop, "My Documents.lnk")}, Directory.GetFiles(Desktop))
        Assert.Null(Registry.CurrentUser.OpenSubKey(PolicyKey))
    End Sub

    <Fact>
    Public Sub NothingTickedWritesNothing()
        FixSelected()
        Assert.Empty(Directory.GetFiles(Desktop))
        Assert.Null(Registry.CurrentUser.OpenSubKey(PolicyKey))
    End Sub

    <Fact>
    Public Sub CreateShortcutInStartUpWritesANamedLinkToMyDocuments()
        Form.CreateShortcutInStartUp("some text", "Docs")
        ' The test expects this link on the desktop, not in a startup folder.
        Dim link = ReadLink(Path.Combine(Desktop, "Docs.lnk"))
        Assert.Equal(SpecialDirectories.MyDocuments, link("Local path"))
        Assert.Equal(SpecialDirectories.MyDocuments, link("Working directory"))
        Assert.Equal("some text", link("Description"))
    End Sub
End Class
