' Stands in for Scripting.FileSystemObject of the Windows Script Runtime (a COM class), which GetPC_ID
' creates with CreateObject for the serial number of the program's drive. Mono has no COM: its
' CreateObject makes the class whose ProgId fits from the assemblies beside the program, so this one
' plugs in. The serial number is the file system's id as statvfs reports it.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        ' The drive part of a path: its root ("/" here, where Windows gives "C:").
        Public Function GetDriveName(path As String) As String
            Return IO.Path.GetPathRoot(IO.Path.GetFullPath(path))
        End Function

        Public Function GetDrive(driveName As String) As Drive
            Return New Drive(driveName)
        End Function
    End Class

    Public Class Drive
        ' struct statvfs (64-bit glibc): f_fsid is its ninth field.
        <DllImport("libc")>
        Private Shared Function statvfs(path As String, <Out> buf As Long()) As Integer
        End Function

        Private ReadOnly _fsid As Long

        Friend Sub New(driveName As String)
            Dim buf(15) As Long
            IsReady = statvfs(driveName, buf) = 0
            _fsid = buf(8)
        End Sub

        Public ReadOnly Property IsReady As Boolean

        ' The 64-bit file system id folded to 32 bits, like a Windows volume serial number.
        Public ReadOnly Property SerialNumber As Integer
            Get
                Return BitConverter.ToInt32(BitConverter.GetBytes(_fsid Xor (_fsid >> 32)), 0)
            End Get
        End Property
    End Class

End Namespace
