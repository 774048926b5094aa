Imports System.Windows.Forms
Imports LEM_Controls

Public Class ControlsTests

    ''' <summary>
    ''' Depth-first search: each child is checked for type T before its own children are searched,
    ''' so the first match in that order is returned; Nothing when no control of type T exists below
    ''' c.
    ''' </summary>
    Private Shared Function Child(Of T As Control)(c As Control) As T
        For Each x As Control In c.Controls
            If TypeOf x Is T Then Return x
            Dim y As T = Child(Of T)(x)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub CellRaisesAttenuationChangeOnlyForTheUsersChange()
        Dim cell As New ControlloPanelCH
        Dim raised As Integer
        ' As FormAT40_Main's handler does for AF35510LV01: -21dB is taken back to -20dB.
        AddHandler cell.EventoCambioAtten, Sub(sender)
                                               raised += 1
                                               Assert.Same(cell, sender)
                                               If sender.GBAT = "-21dB" Then sender.gbat = "-20dB"
                                           End Sub
        ' A value set from code must raise nothing; only the spin box's DownButton, a user's
        ' change, counts, and the handler's own assignment back to -20dB must not raise the event
        ' a second time.
        cell.GBAT = "-20dB"
        Assert.Equal(0, raised)
        Child(Of DomainUpDown)(cell).DownButton()
        Assert.Equal(1, raised)
        Assert.Equal("-20dB", cell.GBAT)
    End Sub

    <Fact>
    Public Sub DisabledPulsanteRaisesNoClick()
        Dim p As New Pulsante
        Dim raised As Integer
        AddHandler p.EventoPulsantePremuto, Sub(sender) raised += 1
        ' OnClick is called directly, so the count shows the control itself raises nothing once
        ' Enabled is False.
        Raise(p, "OnClick", EventArgs.Empty)
        Assert.Equal(1, raised)
        p.Enabled = False
        Raise(p, "OnClick", EventArgs.Empty)
        Assert.Equal(1, raised)
    End Sub

    <Fact>
    Public Sub LedClickLeavesTheSupplyStateToTheHost()
        Dim input As New ControlloIN
        Dim pressed As Object = Nothing
        AddHandler input.EventoLEDpremuto, Sub(sender) pressed = sender
        ' The LED is the PictureBox inside the input; its click must name the ControlloIN as
        ' sender and leave SUPPLYON False for the host to change.
        Raise(Child(Of PictureBox)(input), "OnClick", EventArgs.Empty)
        Assert.Same(input, pressed)
        Assert.False(input.SUPPLYON)
    End Sub

End Class
