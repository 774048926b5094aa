' Decodes a fixed-layout byte buffer of at least 663 bytes into the CORE, LEGACY and per-slot CSS
' settings of LEM_GLOBAL. Single bytes are copied directly, and signed bytes are converted from
' two's complement. Four-byte fields are assembled most significant byte first. The function
' returns True on success; any exception, such as a buffer too short to reach index 662, yields
' False, but fields assigned before the failure stay overwritten.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math
Imports LEMCL = LEM_Controls.Initializers


Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    Partial Public Structure LEM_GLOBAL

        ''' <summary>
        ''' Offsets are fixed, and the 32 CSS entries are stored as parallel arrays: each byte field
        ''' takes a 32-byte block and each 32-bit field a 128-byte block.
        ''' </summary>
        Public Function UNPACK(ByVal buffer() As Byte) As Boolean
            Try
                Me.CORE.relHW = buffer(0)
                Me.CORE.relFW = buffer(1)
                Me.CORE.Modalita = buffer(2)
                Dim i As UShort
                For i = 0 To 3
                    Me.CORE.bankXref(i) = buffer(3 + i)
                Next
                For i = 0 To 3
                    Me.CORE.IngressoAbilitato(i) = buffer(7 + i)
                Next
                For i = 0 To 1
                    ' Unlike its neighbours, this offset comes from INDEX_OVERLAP instead of a
                    ' literal.
                    Me.CORE.EnableOUT(i) = buffer(INDEX_OVERLAP + i)
                Next
                For i = 0 To 1
                    Me.CORE.EnableLegacy(i) = buffer(13 + i)
                Next
                For i = 0 To 1
                    Me.CORE.EnableBSKYB(i) = buffer(15 + i)
                Next
                For i = 0 To 1
                    Me.CORE.EN50494_ODUcfg(i) = buffer(17 + i)
                Next

                Me.CORE.MAXUBxOUT_607 = buffer(19)

                For i = 0 To 2
                    ' Bytes 128 to 255 map to -128 to -1, so a stored 200 becomes -56.
                    Me.CORE.AGClegacy(i) = IIf(buffer(20 + i) < 128, buffer(20 + i), buffer(20 + i) - 256)
                Next

                For i = 0 To 2
                    Me.CORE.AGCscr(i) = IIf(buffer(23 + i) < 128, buffer(23 + i), buffer(23 + i) - 256)
                Next
                ' Most significant byte first, so bytes 00 01 86 A0 give 100000.
                Me.CORE.OLwideband = (Convert.ToInt32(buffer(26)) << 24) + (Convert.ToInt32(buffer(27)) << 16) + (Convert.ToInt32(buffer(28)) << 8) + Convert.ToInt32(buffer(29))

                Me.CORE.nSlotDAC0 = buffer(30)
                Me.CORE.OptionPosition = buffer(31)

                For i = 0 To 1
                    Me.LEGACY.pin_to_test_pol_mask(i) = buffer(32 + i)
                Next

                Me.LEGACY.legacy_cf_in_khz(0) = (Convert.ToInt32(buffer(34)) << 24) + (Convert.ToInt32(buffer(35)) << 16) + (Convert.ToInt32(buffer(36)) << 8) + Convert.ToInt32(buffer(37))
                Me.LEGACY.legacy_cf_in_khz(1) = (Convert.ToInt32(buffer(38)) << 24) + (Convert.ToInt32(buffer(39)) << 16) + (Convert.ToInt32(buffer(40)) << 8) + Convert.ToInt32(buffer(41))
                Me.LEGACY.legacy_cf_out_khz(0) = (Convert.ToInt32(buffer(42)) << 24) + (Convert.ToInt32(buffer(43)) << 16) + (Convert.ToInt32(buffer(44)) << 8) + Convert.ToInt32(buffer(45))
                Me.LEGACY.legacy_cf_out_khz(1) = (Convert.ToInt32(buffer(46)) << 24) + (Convert.ToInt32(buffer(47)) << 16) + (Convert.ToInt32(buffer(48)) << 8) + Convert.ToInt32(buffer(49))
                For i = 0 To 1
                    Me.LEGACY.pbo_delta_dB_bp2(i) = IIf(buffer(50 + i) < 128, buffer(50 + i), buffer(50 + i) - 256)
                Next

                For i = 0 To 1
                    Me.LEGACY.pin_legSCR_mask(i) = buffer(52 + i)
                Next

                For i = 0 To 31
                    With Me.CSS(i)
                        ' id records the loop index itself, not a value read from the buffer.
                        .id = i

                        ' Entry i reads bytes 54+4i to 57+4i, so entry 31 ends at 181, just before
                        ' the bw block starts at 182.
                        .ub = (Convert.ToInt32(buffer(54 + 4 * i)) << 24) + (Convert.ToInt32(buffer(55 + 4 * i)) << 16) + (Convert.ToInt32(buffer(56 + 4 * i)) << 8) + Convert.ToInt32(buffer(57 + 4 * i))
                        .bw = (Convert.ToInt32(buffer(182 + 4 * i)) << 24) + (Convert.ToInt32(buffer(183 + 4 * i)) << 16) + (Convert.ToInt32(buffer(184 + 4 * i)) << 8) + Convert.ToInt32(buffer(185 + 4 * i))

                        .out_ass = buffer(310 + i)
                        .agc = IIf(buffer(342 + i) < 128, buffer(342 + i), buffer(342 + i) - 256)

                        .in_ass = buffer(374 + i)
                        .onoff = buffer(406 + i)
                        .protocol = buffer(438 + i)

                        ' The freqin block spans bytes 470 to 597 and ends right before indice_ass
                        ' at 598.
                        .freqin = (Convert.ToInt32(buffer(470 + 4 * i)) << 24) + (Convert.ToInt32(buffer(471 + 4 * i)) << 16) + (Convert.ToInt32(buffer(472 + 4 * i)) << 8) + Convert.ToInt32(buffer(473 + 4 * i))
                        .indice_ass = buffer(598 + i)
                        .enabled = buffer(630 + i)
                    End With
                Next
                ' The last byte is stored as read; it is not checked against the other bytes here.
                Me.checkByte = buffer(662)
                Return True
            Catch ex As Exception
                Return False
            End Try

        End Function

    End Structure
End Class
