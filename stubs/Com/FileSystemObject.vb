' Stand-in for the COM object "Scripting.FileSystemObject" that frm_login and frm_lisans1 make
' with CreateObject to read the serial number of drive C:. CreateObject finds this class by its
' ProgId. A drive letter ("C:") stands for the root volume "/"; the serial number is read from
' the real volume that holds the path (the file system id that statfs reports). Only the members
' the program calls are here: GetAbsolutePathName, GetDriveName, GetDrive(...).SerialNumber.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.ComStandIn

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        Private Shared Function SurucuHarfli(ByVal yol As String) As Boolean
            Return yol IsNot Nothing AndAlso yol.Length >= 2 AndAlso yol(1) = ":"c AndAlso Char.IsLetter(yol(0))
        End Function

        Public Function GetAbsolutePathName(ByVal path As String) As String
            If SurucuHarfli(path) Then Return path
            Return IO.Path.GetFullPath(path)
        End Function

        Public Function GetDriveName(ByVal path As String) As String
            If SurucuHarfli(path) Then Return path.Substring(0, 2).ToUpperInvariant()
            Return IO.Path.GetPathRoot(IO.Path.GetFullPath(path))
        End Function

        Public Function GetDrive(ByVal driveSpec As String) As Drive
            Return New Drive(driveSpec)
        End Function
    End Class

    Public Class Drive
        <DllImport("libc", EntryPoint:="statfs", SetLastError:=True)>
        Private Shared Function statfs(ByVal path As String, ByVal buf As Byte()) As Integer
        End Function

        Private ReadOnly Path As String

        Friend Sub New(ByVal driveSpec As String)
            Path = driveSpec
        End Sub

        ''' <summary>Folder of this machine that the drive stands for: a drive letter is the root.</summary>
        Private ReadOnly Property Klasor As String
            Get
                If Path.Length >= 2 AndAlso Path(1) = ":"c Then Return "/"
                Return Path
            End Get
        End Property

        ''' <summary>The volume's serial: the first word of the file system id (f_fsid) of struct statfs.</summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                Dim buf(255) As Byte
                If statfs(Klasor, buf) <> 0 Then Throw New IOException("statfs " & Klasor & ": " & Marshal.GetLastWin32Error())
                ' x86-64 and arm64 Linux: f_type, f_bsize and five 64-bit counts come first (56 bytes).
                Return BitConverter.ToInt32(buf, 56)
            End Get
        End Property
    End Class

End Namespace
