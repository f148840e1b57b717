Public Class swpIQMainConfigDownload
    Inherits Crowcon.Controls.ServiceWizardPage

    Dim PageResult As Boolean = False
    ''' <summary>
    ''' Must be set before Init runs, because the background write copies its configuration onto the
    ''' active device.
    ''' </summary>
    Public OldDevice As Crowcon.Device.IQ
    Dim bSensor As Boolean = False 'did we have a sensor?

    '________________________________________________________________
    Public Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    '________________________________________________________________
    Public Overrides Sub Init()
        MyBase.Init()

        btnNext.Visible = False

        ' The worker reports no progress, so the bar spins until the write finishes.
        prgConfig.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Marquee

        'prevent users fiddling with Home button before we're finished
        LockHomeButton(True)

        'kick off device write
        bgwConfig.RunWorkerAsync()
    End Sub

    '________________________________________________________________
    Private Sub bgwConfig_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwConfig.DoWork

        ' Starts as failed so that only a confirmed write reports success.
        e.Result = False 'flag no result

        Dim NewDevice As Crowcon.Device.IQ = ActiveDevice

        'does this IQ have a sensor
        bSensor = (NewDevice.IQSensor IsNot Nothing)

        ' Read before Configuration is replaced so the new unit's production fields can be put
        ' back below.
        Dim oldIQconfig As Crowcon.Device.IQ.ConfigurationData = NewDevice.IQConfiguration

        'replace config data in new device with data from old
        NewDevice.Configuration = OldDevice.Configuration
        NewDevice.GasName = OldDevice.GasName
        NewDevice.Unit = OldDevice.Unit
        ' Re-point the copied configuration at the new device so later writes go to it, not to the
        ' old unit.
        NewDevice.Configuration.Parent = NewDevice

        'keep the new device's own production details
        NewDevice.IQConfiguration.InstrumentPartCode = oldIQconfig.InstrumentPartCode
        NewDevice.IQConfiguration.ProdHARTEnable = oldIQconfig.ProdHARTEnable
        NewDevice.IQConfiguration.ProdDateManufacture = oldIQconfig.ProdDateManufacture

        'write the selected blocks to the device
        Dim CalBlocksToCopy As New List(Of Integer)
        CalBlocksToCopy.Add(10)
        CalBlocksToCopy.Add(0)
        CalBlocksToCopy.Add(1)
        CalBlocksToCopy.Add(3)
        CalBlocksToCopy.Add(4)
        CalBlocksToCopy.Add(5)
        CalBlocksToCopy.Add(6)

        If NewDevice.IQConfiguration.WriteToDevice(CalBlocksToCopy, Nothing) Then
            e.Result = True
        End If

    End Sub

    '________________________________________________________________
    Private Sub bgwConfig_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwConfig.RunWorkerCompleted
        Dim bResult As Boolean = (e.Error Is Nothing) AndAlso CBool(e.Result)
        If bResult Then
            prgConfig.Text = LoadStr("Completed")
        Else
            ' bSensor was set by the worker thread and is only read here, after it has finished.
            If bSensor Then
                prgConfig.Text = LoadStr("Failed") & ": Try removing the sensor first and click 'Retry'."
            Else
                prgConfig.Text = LoadStr("Failed")
            End If
        End If

        'do this before setting Value
        Wizard.AddWizardEvent(bResult, "Configure")

        prgConfig.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Stepped
        ' Fill the bar on either outcome so it shows the step as finished.
        prgConfig.Value = prgConfig.Max
        prgConfig.Refresh()

        'release the Home button again
        LockHomeButton(False)

        ' Next appears only once the write has ended; after a failure it reads Retry and writes
        ' again.
        PageResult = bResult
        btnNext.Text = LoadStr(If(PageResult, "Next", "Retry"))
        btnNext.Visible = True

    End Sub

    '________________________________________________________________
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If PageResult Then OnNextPage() Else Init()
    End Sub

End Class
