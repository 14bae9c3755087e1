' A curve page from the shared template, fixed to level sensors.
Imports NorleNix

Public Class Frm_LevelSensor
	Inherits Frm_TC_Template
	Public Sub New()
        MyBase.New()
        Me.SensorType = eSensorType.Level
    End Sub
End Class
