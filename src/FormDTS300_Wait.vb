''' <summary>
''' Shown while the DTS300 window waits for the device; the caller closes it.
''' </summary>
Public Class FormDTS300_Wait

End Class
