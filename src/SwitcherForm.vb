Imports System.IO
Imports ComponentSoft.Compression
Imports ComponentSoft.IO
''' <summary>
''' Reads semicolon-separated key=value settings from the command line into its properties and shows
''' them in text boxes. When the button is clicked, it extracts a zip archive into a directory,
''' starts a program and closes itself. The load handler must fill the text boxes first, because
''' DoSwitch reads its paths from the text boxes, not from the properties.
''' </summary>
Public Class SwitcherForm
    Property TargetZipFullFileName As String
    Property TargetDeployToDirectory As String
    Property TargetProgramFullFileName As String

    Property TargetChangeFrom As String = "x86"
    Property TargetChangeTo As String = "x64"

    Public Sub New()
        InitializeComponent()
        Me.TargetZipFullFileName = String.Empty
        Me.TargetDeployToDirectory = String.Empty
        Me.TargetProgramFullFileName = String.Empty
        Me.TargetChangeFrom = "x86"
        Me.TargetChangeTo = "x64"
    End Sub

    Private Sub SwitcherForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call DoInitializeParams()
    End Sub

    Private Sub btnSwitch_Click(sender As Object, e As EventArgs) Handles btnSwitch.Click
        Call DoSwitch()
    End Sub
    Private Sub DoSwitch()
        ' Reading the text boxes means any edits made after load override the command-line values.
        Me.TargetZipFullFileName = txtFullZipFileName.Text
        Me.TargetDeployToDirectory = txtTargetDeployToDirectory.Text
        Me.TargetProgramFullFileName = txtTargetProgramFullFileName.Text
        ' Only the zip path is tested here; the other two fields go to the library and
        ' Process.Start as entered, and any exception they raise is shown by the Catch below.
        If (Me.TargetZipFullFileName <> String.Empty) Then

            Try

                ' The button is turned back on only in the Catch, because on success the form
                ' closes.
                btnSwitch.Enabled = False

                Using _zip As New Zip(Me.TargetZipFullFileName)

                    ' Existing files in the target directory are overwritten and symlinks are
                    ' kept.
                    Dim _toptions As New TransferOptions(False, True, True, "*.*", FileExistsResolveAction.Overwrite, SymlinksResolveAction.PreserveSymlinks, True)

                    _zip.ExtractAll(Me.TargetDeployToDirectory, _toptions)

                    _zip.Close()

                End Using

                ' The program starts only after the Using block has released the archive.
                Process.Start(Me.TargetProgramFullFileName)

                Me.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Failed to Extract Downloaded File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btnSwitch.Enabled = True

            End Try

        Else

            MessageBox.Show("Invalid action.", "Switch", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
    Private Sub DoInitializeParams()
        Dim _Params As String = Command()
        If (_Params <> String.Empty) Then

            ' For example, "TargetZipFullFileName=C:\a.zip;TargetDeployToDirectory=C:\app" gives
            ' two pairs. A segment without '=' is skipped, and a value is cut off at its second
            ' '='. Keys are case-sensitive and must have no surrounding spaces. Unknown keys are
            ' ignored, and for a repeated key the later value wins.
            Dim _kvps As String() = _Params.Split(";"c)
            For Each _kvp As String In _kvps

                Dim _kv As String() = _kvp.Split("="c)
                If _kv.Length < 2 Then Continue For
                Dim _key As String = _kv(0)
                Dim _val As String = _kv(1)

                If (_key.Equals("TargetZipFullFileName")) Then
                    Me.TargetZipFullFileName = _val
                ElseIf (_key.Equals("TargetDeployToDirectory")) Then
                    Me.TargetDeployToDirectory = _val
                ElseIf (_key.Equals("TargetProgramFullFileName")) Then
                    Me.TargetProgramFullFileName = _val
                ElseIf (_key.Equals("TargetChangeFrom")) Then
                    Me.TargetChangeFrom = _val
                ElseIf (_key.Equals("TargetChangeTo")) Then
                    Me.TargetChangeTo = _val
                End If

            Next

        End If

        txtFullZipFileName.Text = Me.TargetZipFullFileName
        txtTargetDeployToDirectory.Text = Me.TargetDeployToDirectory
        txtTargetProgramFullFileName.Text = Me.TargetProgramFullFileName

        txtTargetChangeFrom.Text = Me.TargetChangeFrom
        txtTargetChangeTo.Text = Me.TargetChangeTo

    End Sub
End Class
