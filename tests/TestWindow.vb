Imports System.IO

' The window tests share Form1's Shared state and one X display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestWindow
    ' Mono's registry is pointed at a folder of this run's own before Form1 first reads it.
    Private ReadOnly RegistryFolder As String = Path.Combine(Path.GetTempPath(), "cfg-tests-" & Guid.NewGuid().ToString("N"))

    Friend Sub UseTestRegistry()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", RegistryFolder)
    End Sub

    Friend Function ShowForm1() As Form1
        UseTestRegistry()
        Dim window As New Form1()
        window.Show()
        Return window
    End Function
End Module
