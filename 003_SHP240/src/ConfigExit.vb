''' <summary>The wait window shown while the configuration is saved.</summary>
Public Class ConfigExit
End Class
