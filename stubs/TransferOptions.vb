' Stand-in replacement for the commercial ComponentSoft zip library: only what SwitcherForm calls.
Namespace ComponentSoft.IO
    Public Enum FileExistsResolveAction
        Overwrite
    End Enum

    Public Enum SymlinksResolveAction
        PreserveSymlinks
    End Enum

    ' Of the seven values SwitcherForm passes, the stand-in acts on the file-exists action alone.
    Public Class TransferOptions
        Public ReadOnly Property FileExistsAction As FileExistsResolveAction

        Public Sub New(flag1 As Boolean, flag2 As Boolean, flag3 As Boolean, searchPattern As String,
                       fileExistsAction As FileExistsResolveAction, symlinksAction As SymlinksResolveAction, flag4 As Boolean)
            Me.FileExistsAction = fileExistsAction
        End Sub
    End Class
End Namespace
