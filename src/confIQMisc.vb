' Shows and edits an IQ device's general settings: identification, zero suppression, fault relay
' on inhibit, the action on sensor change, and the gas name and unit. Init fills the controls from
' the page's own device. LoadConfig fills them from any device passed in that can be cast to IQ.
' ToDataStructure writes the control values back into the page device's IQConfiguration and device
' properties.
Imports Renriren.Controls
Imports Renriren.Device

Public Class confIQMisc
#Region "Properties"

    Private ReadOnly Property IQ As IQ
        Get
            Return Device
        End Get
    End Property

    Private ReadOnly Property Config As IQ.ConfigurationData
        Get
            Return IQ.IQConfiguration
        End Get
    End Property

    ''' <summary>
    ''' Maps indices 0 to 3 to the four radio buttons in order; any other index returns Nothing.
    ''' </summary>
    Private ReadOnly Property radChange(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0
                    Return radChange1
                Case 1
                    Return radChange2
                Case 2
                    Return radChange3
                Case 3
                    Return radChange4
            End Select
            Return Nothing
        End Get
    End Property
#End Region

#Region "Methods"
    Public Overrides Sub Init()
        ' Runs first so the zero suppression list has its items before InitValue selects one by
        ' index.
        InitStrings()

        'General
#Disable Warning BC42016
        txtIdentification.InitValue(Config.Identification)
        cmbZeroSuppression.InitValue(CInt(Config.ZeroSuppression))
        ' Only the stored value 1 ticks the box; any other value leaves it clear.
        chkFaultInhibit.InitValue(If(Config.FaultRelayWhenInhibit = 1, True, False))

        radChange(Config.ActionOnSensorChange).Checked = True
        ' Clears the change flag that setting Checked may raise, so the loaded value is not
        ' counted as an edit.
        radChange(Config.ActionOnSensorChange).IsChanged = False
#Enable Warning BC42016

        txtName1.InitValue(Device.GasName)
        txtUnit1.InitValue(Device.Unit)

        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        ' Clearing first stops a second call from doubling the entries. The item position is the
        ' stored level, so "Heavy" at index 3 saves ZeroSuppression 3.
        cmbZeroSuppression.Items.Clear()
        cmbZeroSuppression.Items.Add(LoadStr("None"))
        cmbZeroSuppression.Items.Add(LoadStr("Light"))
        cmbZeroSuppression.Items.Add(LoadStr("Medium"))
        cmbZeroSuppression.Items.Add(LoadStr("Heavy"))

        MyBase.InitStrings()
    End Sub

    ''' <summary>
    ''' Passing True hides the zero suppression, name and unit controls; False shows them.
    ''' </summary>
    Public Sub SetSensorControls(b As Boolean)
        lblZeroSuppression.Visible = Not b
        cmbZeroSuppression.Visible = Not b
        lblName.Visible = Not b
        lblUnit.Visible = Not b
        txtName1.Visible = Not b
        txtUnit1.Visible = Not b
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        Dim configData = DirectCast(dev, IQ).IQConfiguration

        txtIdentification.Text = configData.Identification
        cmbZeroSuppression.SelectedIndex = configData.ZeroSuppression
        chkFaultInhibit.Checked = (configData.FaultRelayWhenInhibit = 1)

        radChange(configData.ActionOnSensorChange).Checked = True

        txtName1.Text = dev.GasName
        txtUnit1.Text = dev.Unit
    End Sub

    Public Overrides Sub ToDataStructure()
        Config.Identification = txtIdentification.Text
        ' A SelectedIndex of -1, meaning nothing is selected, would overflow when converted to
        ' UShort.
        Config.ZeroSuppression = CUShort(cmbZeroSuppression.SelectedIndex)
        Config.FaultRelayWhenInhibit = CUShort(If(chkFaultInhibit.Checked, 1, 0))

        ' If no radio button is checked, ActionOnSensorChange keeps its previous value.
        If radChange1.Checked Then Config.ActionOnSensorChange = IQ.ActionOnSensorChange.ChangeSameTypeOnlyWarning
        If radChange2.Checked Then Config.ActionOnSensorChange = IQ.ActionOnSensorChange.ChangeSameTypeOnly
        If radChange3.Checked Then Config.ActionOnSensorChange = IQ.ActionOnSensorChange.ChangeAllWarning
        If radChange4.Checked Then Config.ActionOnSensorChange = IQ.ActionOnSensorChange.ChangeSameElseWarning

        Device.GasName = txtName1.Text
        Device.Unit = txtUnit1.Text

    End Sub

    Public Overrides Sub ValidateData()
    End Sub
#End Region
End Class
