Imports System.IO
Imports System.IO.Compression
Imports System.Threading
Imports Xunit

' Starts the built SmartSwitcherX.exe under Mono, as the calling program does, and presses Switch! with xdotool.
Public Class SwitcherTests
    ' The program inside the test's zip: a copy of this assembly, leaving a marker beside itself.
    Public Shared Sub Main()
        ' The copy of this assembly runs as App.exe, so the marker lands beside it as App.exe.ran,
        ' which the first test waits for.
        File.WriteAllText(Reflection.Assembly.GetExecutingAssembly().Location & ".ran", "")
    End Sub

    <Fact>
    Public Sub SwitchDeploysTheZipStartsTheProgramAndCloses()
        Dim _dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim _pkg = Path.Combine(_dir, "pkg"), _app = Path.Combine(_dir, "app"), _zip = Path.Combine(_dir, "pkg.zip")
        Directory.CreateDirectory(Path.Combine(_pkg, "sub"))
        Directory.CreateDirectory(_app)
        File.WriteAllText(Path.Combine(_pkg, "a.txt"), "new a")
        File.WriteAllText(Path.Combine(_pkg, "sub", "b.txt"), "new b")
        File.Copy(Reflection.Assembly.GetExecutingAssembly().Location, Path.Combine(_pkg, "App.exe"))
        ' The old a.txt is longer than the new one, so reading back exactly "new a" shows the file
        ' was replaced whole, not written over its start.
        File.WriteAllText(Path.Combine(_app, "a.txt"), "old a, longer than the new one")
        ZipFile.CreateFromDirectory(_pkg, _zip)

        ' Pairs are split by semicolons; a key with no value and an unknown key are mixed in, and
        ' the switch must still succeed.
        WithSwitcher("TargetZipFullFileName=" & _zip & ";NoValue;TargetDeployToDirectory=" & _app & ";Unknown=1;TargetProgramFullFileName=" & Path.Combine(_app, "App.exe"),
            Sub(switcher)
                ClickSwitch()
                Assert.True(switcher.WaitForExit(20000), "the switcher did not close")
            End Sub)

        Assert.Equal("new a", File.ReadAllText(Path.Combine(_app, "a.txt")))
        Assert.Equal("new b", File.ReadAllText(Path.Combine(_app, "sub", "b.txt")))
        ' The program may start after the switcher exits, so the marker is polled for up to 20
        ' seconds rather than checked once.
        Assert.True(SpinWait.SpinUntil(Function() File.Exists(Path.Combine(_app, "App.exe.ran")), 20000), "the program was not started")
    End Sub

    <Theory>
    <InlineData("TargetZipFullFileName=/nonexistent/pkg.zip", "Failed to Extract Downloaded File")>
    <InlineData("", "Switch")>
    Public Sub SwitchShowsTheErrorAndStaysOpen(params As String, title As String)
        WithSwitcher(params,
            Sub(switcher)
                ' The second press finds Switch! enabled again.
                For _press = 1 To 2
                    ClickSwitch()
                    ' --sync makes xdotool wait until a top-level window with exactly this title
                    ' appears; its window id comes back.
                    Dim _box = Xdo("search --maxdepth 1 --sync --name ""^" & title & "$""")
                    Assert.NotEqual("", _box)
                    Assert.False(switcher.HasExited)
                    Xdo("key --window " & _box & " Return")
                    ' Without --sync, the search prints nothing once the box is gone, so Xdo
                    ' returns "" and the wait ends.
                    Assert.True(SpinWait.SpinUntil(Function() Xdo("search --maxdepth 1 --name ""^" & title & "$""") = "", 20000))
                Next
            End Sub)
    End Sub

    ' Starts the switcher with the parameter string, runs the check, then ends the switcher by its id.
    Private Shared Sub WithSwitcher(params As String, check As Action(Of Process))
        ' The executable path and the parameter string are quoted separately, so the whole string
        ' reaches the switcher as one argument.
        Using _switcher = Run("mono", """" & Path.Combine(AppContext.BaseDirectory, "SmartSwitcherX.exe") & """ """ & params & """")
            Try
                check(_switcher)
            Finally
                ' The wait makes sure the switcher is gone before the next test starts its own.
                If Not _switcher.HasExited Then _switcher.Kill()
                _switcher.WaitForExit(20000)
            End Try
        End Using
    End Sub

    Private Shared Sub ClickSwitch()
        ' With --sync, the search waits for the switcher's window; the click lands 200,40 inside
        ' it.
        Xdo("mousemove --window " & Xdo("search --maxdepth 1 --sync --name ""^Smart-Acc Program Switcher""") & " 200 40 click 1")
    End Sub

    ' Runs xdotool, ended after 20 seconds; returns the first line it printed.
    Private Shared Function Xdo(arguments As String) As String
        Using _xdotool = Run("xdotool", arguments)
            ' Reading starts before the wait, so a full output pipe cannot stall xdotool.
            Dim _output = _xdotool.StandardOutput.ReadToEndAsync()
            If Not _xdotool.WaitForExit(20000) Then _xdotool.Kill()
            ' Empty output splits into one empty string, so a search that finds nothing yields "".
            Return _output.Result.Split(CChar(vbLf))(0)
        End Using
    End Function

    Private Shared Function Run(fileName As String, arguments As String) As Process
        Return Process.Start(New ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function
End Class
