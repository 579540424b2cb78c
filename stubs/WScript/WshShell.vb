' Stands in for the Windows Script Host shell object (COM ProgId "WScript.Shell", IWshRuntimeLibrary),
' which CreateObject can't make without COM: CreateShortcut, and a shortcut whose Save writes a
' Windows shell link file (.lnk, [MS-SHLLINK]) naming the target, arguments, icon and window style.
Namespace IWshRuntimeLibrary

    <System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell
        Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Private ReadOnly FileName As String
        Public Property TargetPath As String = ""
        Public Property Arguments As String = ""
        Public Property IconLocation As String = ""
        Public Property WindowStyle As Integer = 1

        Friend Sub New(ByVal PathLink As String)
            FileName = PathLink
        End Sub

        Public Sub Save()
            Dim Target As Byte() = Text.Encoding.Default.GetBytes(TargetPath)
            Using W As New IO.BinaryWriter(IO.File.Create(FileName), Text.Encoding.Unicode)
                ' Header: size, class id, flags HasLinkInfo|HasArguments|HasIconLocation|IsUnicode,
                ' attributes, times, size and icon index (zero), show command, hot key and reserved.
                W.Write(&H4C)
                W.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
                W.Write(&H2 Or &H20 Or &H40 Or &H80)
                W.Write(New Byte(35) {})
                W.Write(WindowStyle)
                W.Write(New Byte(11) {})
                ' LinkInfo: header, volume id (fixed drive, no label), local base path, empty suffix.
                W.Write(&H1C + &H11 + Target.Length + 2)
                W.Write(&H1C) : W.Write(1) : W.Write(&H1C) : W.Write(&H1C + &H11) : W.Write(0)
                W.Write(&H1C + &H11 + Target.Length + 1)
                W.Write(&H11) : W.Write(3) : W.Write(0) : W.Write(&H10) : W.Write(CByte(0))
                W.Write(Target) : W.Write(CByte(0)) : W.Write(CByte(0))
                ' String data (counted UTF-16), then the terminal block.
                For Each S As String In {Arguments, IconLocation}
                    W.Write(CShort(S.Length)) : W.Write(S.ToCharArray())
                Next
                W.Write(0)
            End Using
        End Sub
    End Class
End Namespace
