''' <summary>
''' The help text FlyHelp shows in GlobalModule's beak panel (the module's FlyOutHelp field).
''' </summary>
Public Class FlyOutHelp
End Class
