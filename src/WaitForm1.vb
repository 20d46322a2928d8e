''' <summary>
''' The wait indicator WaitStart shows through SplashScreenManager.ShowForm.
''' </summary>
Public Class WaitForm1
End Class
