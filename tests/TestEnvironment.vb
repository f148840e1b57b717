Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device

' The tests share the program's globals and windows, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Gives each test a fresh start: own settings and storage folders, the simulated devices as shipped, no licence.</summary>
Public Module TestEnvironment

    Public Sub Fresh()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "DetectorsProTests", Guid.NewGuid().ToString("N"))
        Settings.FilePath = Path.Combine(folder, "Settings.xml")
        ConfigurableConnection.Connection.StorageFolder = Path.Combine(folder, "Storage")
        Renriren.Controls.AppGlobals.AppSettings = Settings.Load()
        Renriren.Controls.AppGlobals.LicenseManager = New LicenseManager()
        Renriren.Controls.AppGlobals.MessageBoxAnswer = DialogResult.OK
        Renriren.Controls.AppGlobals.ActiveDevice = Nothing
        SimulatedDevice.Reload()
    End Sub

    ''' <summary>Runs the window's messages (timers, background reads) until cond holds or the time is up; gives cond.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional seconds As Double = 20) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until cond() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return cond()
    End Function

End Module
