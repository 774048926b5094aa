Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    ' Colours of the four inputs (slot buttons and input LEDs), of a slot button at rest and of a
    ' disabled slot.
    Public COLOR_IN1 As Color = Color.LightSkyBlue
    Public COLOR_IN2 As Color = Color.LightGreen
    Public COLOR_IN3 As Color = Color.Khaki
    Public COLOR_IN4 As Color = Color.LightPink
    Public COLOR_DEFAULT As Color = SystemColors.Control
    Public COLOR_DISABLE As Color = Color.Gray

    ' Slot buttons: first button of the OUT1 row and of the OUT2 row in GroupBoxBarre, and the step
    ' between two buttons of a row.
    Public Origin1 As New Point(40, 30)
    Public Origin2 As New Point(40, 100)
    Public passoC As Integer = 30

    ' Places of the two group boxes for ButtonSW: bars on top (normal) or main box on top (reverse).
    Public Coord_BarreTOP As New Point(6, 110)
    Public Coord_MainTOP As New Point(6, 110)

    ' Ends of the slope lines of output 1 (S1) and output 2 (S2) in their group boxes.
    Public CoordS1_1 As New Point(30, 45)
    Public CoordS1_2 As New Point(86, 45)
    Public CoordS2_1 As New Point(30, 45)
    Public CoordS2_2 As New Point(86, 45)

    ' Output slopes in the order the +/- buttons step through them (the codes SendReceiveCFG knows).
    Public ElencoGain() As String = {"-5", "0", "+2", "+4", "+5", "+6", "+7", "+8", "+9", "+10"}

End Class
