' Stand-in for the Windows Script Host object model (IWshRuntimeLibrary), which is COM on Windows
' and cannot be had here. It holds only the members that shortcutfix calls. CreateShortcut prepares
' a shortcut in memory; Save writes it as a Shell Link (.lnk) file in the MS-SHLLINK binary format.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace IWshRuntimeLibrary

    <CoClass(GetType(WshShellClass))> _
    Public Interface WshShell
        Function CreateShortcut(ByVal PathLink As String) As Object
    End Interface

    Public Class WshShellClass
        Implements WshShell

        Public Function CreateShortcut(ByVal PathLink As String) As Object Implements WshShell.CreateShortcut
            Return New WshShortcutClass(PathLink)
        End Function
    End Class

    Public Interface IWshShortcut
        Property TargetPath As String
        Property WorkingDirectory As String
        Property Description As String
        Sub Save()
    End Interface

    Friend Class WshShortcutClass
        Implements IWshShortcut

        Private ReadOnly FullName As String

        Public Sub New(ByVal PathLink As String)
            FullName = PathLink
        End Sub

        Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath
        Public Property WorkingDirectory As String = "" Implements IWshShortcut.WorkingDirectory
        Public Property Description As String = "" Implements IWshShortcut.Description

        Public Sub Save() Implements IWshShortcut.Save
            Const HasLinkTargetIDList As Integer = &H1, HasLinkInfo As Integer = &H2, HasName As Integer = &H4, HasWorkingDir As Integer = &H10, IsUnicode As Integer = &H80
            ' A target such as "::{CLSID}" names a shell folder, which is kept as an ID list, not a path.
            Dim shellFolder As Boolean = TargetPath.StartsWith("::")
            Dim flags As Integer = If(shellFolder, HasLinkTargetIDList, HasLinkInfo) Or IsUnicode
            If Description <> "" Then flags = flags Or HasName
            If WorkingDirectory <> "" Then flags = flags Or HasWorkingDir
            Using w As New BinaryWriter(File.Create(FullName))
                ' ShellLinkHeader: 76 bytes; the times, attributes, size, icon and hot key stay zero.
                w.Write(&H4C)
                w.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
                w.Write(flags)
                w.Write(New Byte(35) {})
                w.Write(1) ' SW_SHOWNORMAL
                w.Write(New Byte(11) {})
                If shellFolder Then
                    ' LinkTargetIDList: one root folder item (size, type &H1F, the computer view's sort
                    ' index &H50, then the CLSID), then the terminal ID.
                    w.Write(CShort(22))
                    w.Write(CShort(20))
                    w.Write(CByte(&H1F))
                    w.Write(CByte(&H50))
                    w.Write(New Guid(TargetPath.Substring(2)).ToByteArray())
                    w.Write(CShort(0))
                Else
                    ' LinkInfo: a 28-byte header, a VolumeID for a fixed drive with an empty label,
                    ' LocalBasePath (the target) and an empty CommonPathSuffix.
                    Dim basePath As Byte() = Encoding.Default.GetBytes(TargetPath & ChrW(0))
                    Const VolumeIDSize As Integer = 17
                    w.Write(&H1C + VolumeIDSize + basePath.Length + 1)
                    w.Write(&H1C)
                    w.Write(1) ' VolumeIDAndLocalBasePath
                    w.Write(&H1C)
                    w.Write(&H1C + VolumeIDSize)
                    w.Write(0)
                    w.Write(&H1C + VolumeIDSize + basePath.Length)
                    w.Write(VolumeIDSize)
                    w.Write(3) ' DRIVE_FIXED
                    w.Write(0)
                    w.Write(&H10)
                    w.Write(CByte(0))
                    w.Write(basePath)
                    w.Write(CByte(0))
                End If
                ' StringData, in the order the format gives, then the terminal block.
                For Each text As String In {Description, WorkingDirectory}
                    If text <> "" Then
                        w.Write(CShort(text.Length))
                        w.Write(Encoding.Unicode.GetBytes(text))
                    End If
                Next
                w.Write(0)
            End Using
        End Sub
    End Class
End Namespace
