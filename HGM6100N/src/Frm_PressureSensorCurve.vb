' A curve page from the shared template, fixed to pressure sensors.
Imports NorleNix

Public Class Frm_PressureSensor
    Inherits Frm_TC_Template
	Public Sub New()
        MyBase.New()
        Me.SensorType = eSensorType.Pressure
    End Sub

End Class
