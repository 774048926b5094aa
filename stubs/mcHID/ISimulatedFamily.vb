' Stand-in for mcHID.dll (part of): the answers of one device family of the simulated USB device.
'
' HOW TO WRITE A FAMILY FILE (one file stubs/mcHID/<Family>.vb per device family; nothing else to edit):
'   Public Class DM200Family
'       Implements ISimulatedFamily
'       Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
'           Return pid = &HFB05
'       End Function
'       Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
'           ...
'       End Function
'   End Class
' - The class needs a public constructor without arguments; SimulatedHid finds it by reflection over this
'   assembly (then over the other loaded ones, so a test can bring its own) and uses the first family whose Serves(pid) is True for the plugged device's product ID.
' - frame is the 65-byte out report the program wrote (frame(0) = report ID 0, frame(1) = command byte).
'   frame is Nothing right after the device is plugged: return what the device announces by itself
'   (usually nothing, an empty list).
' - Return the reports the device sends back, in order (0, 1 or more; each up to 65 bytes, byte 0 = 0,
'   shorter arrays are padded with zeros). Each becomes a READ notification, delivered to the window
'   after the write has returned.
' - memory is the device's own memory (DeviceMemory: Image bytes, Serial, Password, Firmware, and
'   memory("name") for any other named value). Change it as the device would; it is saved to the
'   DORLANIX_HID_MEMORY file after every Answer.
' - A family may call SimulatedHid.Unplug() / SimulatedHid.Plug() itself (e.g. a bootloader restart).
' A device without a family answers nothing.

''' <summary>The answers of one simulated device family to the frames the program writes.</summary>
Public Interface ISimulatedFamily
    Function Serves(pid As Integer) As Boolean
    Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte())
End Interface
