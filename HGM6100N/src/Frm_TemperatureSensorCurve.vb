' A curve page from the shared template, fixed to temperature sensors.
Imports NorleNix

Public Class Frm_TemperatureSensor
	Inherits Frm_TC_Template
	Public Sub New()
        MyBase.New()
        Me.SensorType = eSensorType.Temper
    End Sub

End Class
