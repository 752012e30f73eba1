' Stand-in replacement for the commercial ComponentSoft zip library: only what SwitcherForm calls.
' Reading the zip is handed on to the framework's System.IO.Compression.
Imports System.IO
Imports System.IO.Compression
Imports ComponentSoft.IO

Namespace ComponentSoft.Compression
    Public Class Zip
        Implements IDisposable

        Private ReadOnly _archive As ZipArchive

        Public Sub New(zipFileName As String)
            _archive = ZipFile.OpenRead(zipFileName)
        End Sub

        ' Writes every entry under the directory, keeping the zip's folders.
        Public Sub ExtractAll(targetDirectory As String, options As TransferOptions)
            For Each _entry As ZipArchiveEntry In _archive.Entries
                Dim _target As String = Path.Combine(targetDirectory, _entry.FullName)
                Directory.CreateDirectory(Path.GetDirectoryName(_target))
                If _entry.Name <> String.Empty Then
                    _entry.ExtractToFile(_target, options.FileExistsAction = FileExistsResolveAction.Overwrite)
                End If
            Next
        End Sub

        Public Sub Close()
            _archive.Dispose()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
