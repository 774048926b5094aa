''' <summary>
''' The BCM4554 device window: the product list opens it, FormBCM4554_Print prints its GroupBoxMain
''' and the production-test window FormBCM4554_debug works through it.
''' </summary>
Public Class FormBCM4554_Main

End Class
