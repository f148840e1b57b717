''' <summary>
''' Fills a characterisation drop-down from the database list for Xgard instruments and preselects
''' the entry whose UID matches the connected sensor. A warning label turns to the error colour
''' whenever the selection differs from that initial value. Init must run first, because it sets the
''' device fields and builds the list. GasID then returns the selected item's tag, which holds the
''' gas item's ID.
''' </summary>
Public Class confIRxxGas
    Inherits Renriren.Controls.ConfigSection

    Private IRmax As Renriren.Device.IRxx
    Private Config As Renriren.Device.IRxx.ConfigurationData

    Private DBComms As Renriren.Device.IRmaxDatabaseComms

    Public Overrides Sub Init()

        MyBase.Init()

        IRmax = Device
        Config = IRmax.IRxxConfiguration

        DBComms = New Renriren.Device.IRmaxDatabaseComms(Nothing)

        cmbChar.Items.Clear()

        Dim charList As List(Of Renriren.Device.GasDatabaseComms.GasItem) = DBComms.GetCharacterisationList(Renriren.Device.IRmaxDatabaseComms.Instruments.Xgard)
        For Each gasItem As Renriren.Device.GasDatabaseComms.GasItem In charList
            cmbChar.AddItem(gasItem.Name, gasItem.ID)
            ' If several items share the sensor UID, the last match becomes the initial value.
            If gasItem.UID = IRmax.IRxxIdentification.SensorUID Then
                cmbChar.InitValue(gasItem.Name)
            End If
        Next

        lblWarning.ForeColor = ActiveColourTheme.ForeGround
    End Sub

    Private Sub cmbChar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChar.SelectedIndexChanged
        lblWarning.ForeColor = If(cmbChar.IsChanged, ActiveColourTheme.ErrorText, ActiveColourTheme.ForeGround)
    End Sub

    Public ReadOnly Property GasID() As Integer
        Get
            ' CInt fails if nothing with a tag is selected.
            Return CInt(cmbChar.SelectedTag)
        End Get
    End Property

    Public Overrides Sub ToDataStructure()

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
