' Edits three sensor alarm thresholds of an IRxx device through numeric controls, all shown in the
' device's unit. Init caches the identification data; LoadConfig copies thresholds from a given
' device into the controls; ToDataStructure writes control values back.
Imports Renriren.Device

Public Class confIRxxAlarm
	Public Sub New()
		InitializeComponent()
	End Sub

	Private IRmax As IRxx
	Private Ident As IRxx.IdentificationData

	Public Overloads Overrides Sub Init()
		MyBase.Init()

		InitStrings()
		IRmax = CType(Device, IRxx)
		Ident = IRmax.IRxxIdentification
		nudOnThresh1.InitValue(Ident.SensorAlarm1, 10F)
		nudOnThresh2.InitValue(Ident.SensorAlarm2, 20F)
		nudOnThresh3.InitValue(Ident.SensorAlarm3, 30F)
	End Sub
	Public Overloads Overrides Sub InitStrings()
		MyBase.InitStrings()
		nudOnThresh1.UnitString = Device.Unit
		nudOnThresh2.UnitString = Device.Unit
		nudOnThresh3.UnitString = Device.Unit
	End Sub

	Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)
		Dim Ident As IRxx.IdentificationData = CType(dev, IRxx).IRxxIdentification
		nudOnThresh1.Value = Ident.SensorAlarm1
		nudOnThresh2.Value = Ident.SensorAlarm2
		nudOnThresh3.Value = Ident.SensorAlarm3
	End Sub

	''' <summary>
	''' Writes into the Ident cached by Init, not the device passed to LoadConfig, so Init must run
	''' first.
	''' </summary>
	Public Overrides Sub ToDataStructure()
		Ident.SensorAlarm1 = CSng(nudOnThresh1.Value)
		Ident.SensorAlarm2 = CSng(nudOnThresh2.Value)
		Ident.SensorAlarm3 = CSng(nudOnThresh3.Value)
	End Sub

	Public Overrides Sub ValidateData()
	End Sub
End Class
