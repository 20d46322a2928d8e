' Stands in for Shiva_ArchiveExpress.Zip, the backup archiver of the maker's own archive library (not
' published): ZipCompress writes the named files into a zip archive, their entries encrypted when a
' password is given. SharpZipLib does the work.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace Shiva_ArchiveExpress

    Public Class Zip
        Public Sub ZipCompress(files As String(), password As String, destination As String)
            ' A missing file fails before the archive is begun, so no broken archive is left.
            For Each f In files
                If Not File.Exists(f) Then Throw New FileNotFoundException("Could not find file '" & f & "'.", f)
            Next
            Using zs As New ZipOutputStream(File.Create(destination))
                If password <> "" Then zs.Password = password
                For Each f In files
                    Dim info As New FileInfo(f)
                    zs.PutNextEntry(New ZipEntry(ZipEntry.CleanName(f)) With {.DateTime = info.LastWriteTime, .Size = info.Length})
                    Using s = info.OpenRead()
                        s.CopyTo(zs)
                    End Using
                Next
            End Using
        End Sub
    End Class

End Namespace
