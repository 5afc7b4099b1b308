''' <summary>
''' Shown by MyApplication while MainForm loads: the splash image alone.
''' </summary>
Public NotInheritable Class SplashScreen

End Class
