Imports System.Reflection
Imports System.Windows.Forms

''' <summary>What the test classes do to the windows as a user's actions would.</summary>
Friend Module Ui

    ''' <summary>The program's default window instances (My.Forms), as its own code reaches them.</summary>
    ReadOnly Property Forms As DORLANIX.My.MyProject.MyForms
        Get
            Return DORLANIX.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Calls an object's hidden method as its event does: a control's On... method (a click, a key,
    ''' the mouse, a timer's tick) with its event data, or a window's own handler with sender and event data.</summary>
    Sub Raise(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>The text that one of Mono's message boxes shows.</summary>
    Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Lets the windows run until the condition holds or ms milliseconds have passed.</summary>
    Sub Pump(Optional until As Func(Of Boolean) = Nothing, Optional ms As Integer = 5000)
        Dim t = Environment.TickCount
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop Until (until IsNot Nothing AndAlso until()) OrElse Environment.TickCount - t > ms
    End Sub
End Module
