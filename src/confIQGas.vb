Imports Renriren.Device

Public Class confIQGas
    Inherits Renriren.Controls.ConfigSection

    Private IQ As Renriren.Device.IQ
    Private IQSensor As Renriren.Device.IQSensor
    Private GasDBComms As GasDatabaseComms

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Populates the section with the information from the device.
    ''' </summary>
    Public Overrides Sub Init()

        ' Get the gases available for the sensor
        Dim irMax As Boolean = False
        Dim SensorUID As Integer = 0
        ' Device must be either an IQ or an IQSensor; anything that is not an IQ is assigned to
        ' IQSensor.
        If TypeOf (Device) Is Renriren.Device.IQ Then
            IQ = Device
            IQSensor = Nothing
            ' Only an IQ with an IR sensor reads the IRmax database; an IQSensor always uses the
            ' IQ database.
            If IQ.IQIdentification.SensorType = Renriren.Device.Fixed.Sensors.IR Then
                irMax = True
            End If
            SensorUID = IQ.IQIdentification.SensorUID
        Else
            IQSensor = Device
            IQ = Nothing
            SensorUID = IQSensor.IQSensorIdentification.SensorUID
        End If

        ' Is it an irMax device?
        If irMax Then
            GasDBComms = New Renriren.Device.IRmaxDatabaseComms(Nothing)
        Else
            GasDBComms = New Renriren.Device.IQDatabaseComms(Nothing, Nothing)
        End If
        Dim gasList As List(Of GasDatabaseComms.GasItem) = GasDBComms.GetCharacterisationList(SensorUID)

        ' Populate the list
        cmbGas.SuspendLayout()
        ' Init runs again on every LoadConfig, so the old entries are cleared first to avoid
        ' duplicates.
        cmbGas.Tag = Nothing
        cmbGas.Items.Clear()

        For Each gasItem As GasDatabaseComms.GasItem In gasList
            Dim connected As Boolean = False

            ' Is the device connected and this is the selected gas?
            If IQ IsNot Nothing Then
                ' The device gas name only has to start with the database name, ignoring case, so
                ' a longer device name still matches.
                If IQ.Unit = gasItem.Unit And IQ.CharacterisationIssue = gasItem.Version And IQ.IQIdentification.SensorRange = gasItem.Range And IQ.IQSensor.GasName.StartsWith(gasItem.Name, StringComparison.OrdinalIgnoreCase) Then
                    connected = True
                End If
            Else
                If IQSensor.Unit = gasItem.Unit And IQSensor.CharacterisationIssue = gasItem.Version And IQSensor.IQSensorIdentification.SensorRange = gasItem.Range And IQSensor.GasName.StartsWith(gasItem.Name, StringComparison.OrdinalIgnoreCase) Then
                    connected = True
                End If
            End If

            Dim gasEntry As New GasEntry()
            gasEntry.Name = gasItem.Name
            gasEntry.Range = gasItem.Range
            gasEntry.Unit = gasItem.Unit
            gasEntry.Issue = gasItem.Version
            gasEntry.Key = gasItem.ID
            cmbGas.Items.Add(gasEntry)
            If connected Then
                ' If several entries match, the last one stays selected; if none match, nothing is
                ' selected.
                cmbGas.SelectedItem = gasEntry
            End If
        Next

        cmbGas.ResumeLayout()

        MyBase.Init()
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ' dev is not used; Init reads the Device property instead.
        Init()
    End Sub

    ''' <summary>
    ''' Some devices wait for the config object to be populated before sending
    ''' the configuration to the device. To save changes, call ToDataStructure.
    ''' </summary>
    ''' <remarks>e.g. IQ will wait before sending the configuration</remarks>
    Public Overrides Sub ToDataStructure()

    End Sub

    ''' <summary>
    ''' Gets the selected gas key (from the table gas) if any.
    ''' </summary>
    Public Function GetID() As Integer
        ' -1 means no gas is selected.
        GetID = -1
        If cmbGas.SelectedItem IsNot Nothing Then
            GetID = (CType(cmbGas.SelectedItem, GasEntry)).Key
        End If
    End Function

    ''' <summary>
    ''' Validates the data before saving (if valid)
    ''' </summary>
    Public Overrides Sub ValidateData()
    End Sub

    ''' <summary>
    ''' Wraps one database entry for display; Key is the database ID returned by GetID.
    ''' </summary>
    Private Class GasEntry
        Public Property Name As String
        Public Property Unit As String
        Public Property Range As Single
        Public Property Issue As Integer
        Public Property Key As Integer

        Public Overrides Function ToString() As String
            ' For example, Name "CH4", Range 100, Unit "%LEL", Issue 3 gives "CH4 0-100 %LEL,
            ' Issue 3".
            Return Name & " 0-" & Range.ToString() & " " & Unit.ToString() & ", Issue " & Issue.ToString()
        End Function
    End Class
End Class
