' Builds one label design holding a Code 128 barcode, a line of text, or both, then connects to
' the printer at the given address and prints the requested number of copies. STAMPA_BARCODE
' either lets the LabelDesign library draw the barcode, or, when Disegna is set, draws it bar by
' bar. In that case it looks up each symbol in the Code128 table, keeps a running weighted
' checksum and hands each bar pattern to STAMPA_LINEE, which draws a vertical line for every "1".
' The whole design is drawn before the printer is contacted. Errors are shown in message boxes
' rather than passed back to the caller.
Imports com.citizen.sdk.LabelPrint

Module ModuleBARCODE

    ''' <summary>
    ''' Each row holds three things: the Code 128 symbol value as a decimal string, used to match
    ''' Code C digit pairs; the Code B character with that value, used to match single characters;
    ''' and the bar pattern, where each "1" is a module drawn as a line and each "0" is a gap. The
    ''' row index equals the symbol value, so the checksum and fixed values such as 99, 100, 104 and
    ''' 106 index rows directly.
    ''' </summary>
    Dim Code128(,) As String = {{"00", " ", "11011001100"},
                                {"01", "!", "11001101100"},
                                {"02", Chr(34), "11001100110"},
                                {"03", "#", "10010011000"},
                                {"04", "$", "10010001100"},
                                {"05", "%", "10001001100"},
                                {"06", "&", "10011001000"},
                                {"07", "'", "10011000100"},
                                {"08", "(", "10001100100"},
                                {"09", ")", "11001001000"},
                                {"10", "*", "11001000100"},
                                {"11", "+", "11000100100"},
                                {"12", ",", "10110011100"},
                                {"13", "-", "10011011100"},
                                {"14", ".", "10011001110"},
                                {"15", "/", "10111001100"},
                                {"16", "0", "10011101100"},
                                {"17", "1", "10011100110"},
                                {"18", "2", "11001110010"},
                                {"19", "3", "11001011100"},
                                {"20", "4", "11001001110"},
                                {"21", "5", "11011100100"},
                                {"22", "6", "11001110100"},
                                {"23", "7", "11101101110"},
                                {"24", "8", "11101001100"},
                                {"25", "9", "11100101100"},
                                {"26", ":", "11100100110"},
                                {"27", ";", "11101100100"},
                                {"28", "<", "11100110100"},
                                {"29", "=", "11100110010"},
                                {"30", ">", "11011011000"},
                                {"31", "?", "11011000110"},
                                {"32", "@", "11000110110"},
                                {"33", "A", "10100011000"},
                                {"34", "B", "10001011000"},
                                {"35", "C", "10001000110"},
                                {"36", "D", "10110001000"},
                                {"37", "E", "10001101000"},
                                {"38", "F", "10001100010"},
                                {"39", "G", "11010001000"},
                                {"40", "H", "11000101000"},
                                {"41", "I", "11000100010"},
                                {"42", "J", "10110111000"},
                                {"43", "K", "10110001110"},
                                {"44", "L", "10001101110"},
                                {"45", "M", "10111011000"},
                                {"46", "N", "10111000110"},
                                {"47", "O", "10001110110"},
                                {"48", "P", "11101110110"},
                                {"49", "Q", "11010001110"},
                                {"50", "R", "11000101110"},
                                {"51", "S", "11011101000"},
                                {"52", "T", "11011100010"},
                                {"53", "U", "11011101110"},
                                {"54", "V", "11101011000"},
                                {"55", "W", "11101000110"},
                                {"56", "X", "11100010110"},
                                {"57", "Y", "11101101000"},
                                {"58", "Z", "11101100010"},
                                {"59", "[", "11100011010"},
                                {"60", "\", "11101111010"},
                                {"61", "]", "11001000010"},
                                {"62", "^", "11110001010"},
                                {"63", "_", "10100110000"},
                                {"64", "`", "10100001100"},
                                {"65", "a", "10010110000"},
                                {"66", "b", "10010000110"},
                                {"67", "c", "10000101100"},
                                {"68", "d", "10000100110"},
                                {"69", "e", "10110010000"},
                                {"70", "f", "10110000100"},
                                {"71", "g", "10011010000"},
                                {"72", "h", "10011000010"},
                                {"73", "i", "10000110100"},
                                {"74", "j", "10000110010"},
                                {"75", "k", "11000010010"},
                                {"76", "l", "11001010000"},
                                {"77", "m", "11110111010"},
                                {"78", "n", "11000010100"},
                                {"79", "o", "10001111010"},
                                {"80", "p", "10100111100"},
                                {"81", "q", "10010111100"},
                                {"82", "r", "10010011110"},
                                {"83", "s", "10111100100"},
                                {"84", "t", "10011110100"},
                                {"85", "u", "10011110010"},
                                {"86", "v", "11110100100"},
                                {"87", "w", "11110010100"},
                                {"88", "x", "11110010010"},
                                {"89", "y", "11011011110"},
                                {"90", "z", "11011110110"},
                                {"91", "{", "11110110110"},
                                {"92", "|", "10101111000"},
                                {"93", "}", "10100011110"},
                                {"94", "~", "10001011110"},
                                {"95", "", "10111101000"},
                                {"96", "", "10111100010"},
                                {"97", "", "11110101000"},
                                {"98", "", "11110100010"},
                                {"99", "", "10111011110"},
                                {"100", "", "10111101110"},
                                {"101", "", "11101011110"},
                                {"102", "", "11110101110"},
                                {"103", "STARTCODEA", "11010000100"},
                                {"104", "STARTCODEB", "11010010000"},
                                {"105", "STARTCODEC", "11010011100"},
                                {"106", "STOPBIT", "1100011101011"}}

    ''' <summary>
    ''' Draws the requested parts into a fresh LabelDesign, then connects, applies the offsets and
    ''' prints nCopie copies. SecondLabelOffset and SecondTextOffset add a second copy of the
    ''' barcode or text on the same label only when they are above zero. The additional offsets are
    ''' applied only to text-only labels.
    ''' </summary>
    Public Function STAMPA_BARCODE(Address As String,
                nCopie As UInt16, VerticalOffset As UInt16, HorizontalOffset As UInt16,
                Barcode As String, SecondLabelOffset As UInt16, BarcodeThick As UInt16, BarcodeNarrow As UInt16, BarcodeHeight As UInt16, BarcodeX As UInt16, BarcodeY As UInt16,
                Stringa As String, Font As String, SecondTextOffset As UInt16, TextHeight As UInt16, TextX As UInt16, TextY As UInt16,
                Disegna As Boolean, PrintBarcode As Boolean, PrintText As Boolean, additionaloffsetX As Int16, additionaloffsetY As Int16, additionaloffsetH As Int16) As UInt16

        Try
            Dim cLabelDesign As New LabelDesign
            Dim cLabelPrinter As New LabelPrinter

            Dim retcode As Integer
            Dim ipAddr As String
            Dim type As Integer
            ipAddr = Address
            type = 3
            retcode = 0

            ' When PrintBarcode is False no bars are drawn, and the label carries only the text,
            ' if any.
            If PrintBarcode Then
                If Not Disegna Then
                    cLabelDesign.DrawBarCode(Barcode, 104, 1, BarcodeThick, BarcodeNarrow, BarcodeHeight, BarcodeX, BarcodeY, 0)
                    ' On this library path SecondLabelOffset is an absolute X position, whereas
                    ' the hand-drawn path below adds it to the running X.
                    If SecondLabelOffset > 0 Then cLabelDesign.DrawBarCode(Barcode, 104, 1, BarcodeThick, BarcodeNarrow, BarcodeHeight, SecondLabelOffset, BarcodeY, 0)

                Else

                    '120617 inizio modifica
                    Dim BarcodePart1 As String = Barcode.Substring(0, 2)
                    ' The first two characters are encoded one at a time in Code B, and the
                    ' remainder as Code C digit pairs. A Barcode shorter than two characters makes
                    ' Substring throw, which the outer Catch reports before anything is printed.
                    Dim BarcodePart2 As String = Barcode.Substring(2, Barcode.Length - 2)

                    ' CurrentX is the left edge of the next symbol in dots. It advances by
                    ' BarcodeNarrow times the pattern length, so a narrow width of 3 and an
                    ' 11-module symbol move it 33 dots.
                    Dim CurrentX As UInt32 = BarcodeX
                    Dim CurrentY As UInt32 = BarcodeY

                    ' Check sums each symbol value times its position weight, and Max is that
                    ' weight.
                    Dim Check As UInt32 = 0
                    Dim Max As UInt32 = 1
                    Dim i As UInt16
                    Dim j As UInt16
                    Dim k As Byte

                    ' Start B is row 104. Step and pen width are both BarcodeNarrow, so
                    ' neighbouring "1" modules touch and form wider bars.
                    STAMPA_LINEE(cLabelDesign, Code128(104, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    If SecondLabelOffset > 0 Then
                        STAMPA_LINEE(cLabelDesign, Code128(104, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    End If
                    CurrentX = CurrentX + (BarcodeNarrow * Code128(104, 2).Length)
                    ' The start symbol is weighted 1, and Max is not incremented here, so the
                    ' first data symbol is also weighted 1, as the Code 128 checksum requires.
                    Check = Check + (104 * Max)

                    For i = 0 To BarcodePart1.Length - 1
                        For j = 0 To Code128.GetUpperBound(0)
                            ' Matching is against the Code B character column, so only characters
                            ' present in that column are accepted.
                            If BarcodePart1(i) = Code128(j, 1) Then
                                STAMPA_LINEE(cLabelDesign, Code128(j, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                                If SecondLabelOffset > 0 Then
                                    STAMPA_LINEE(cLabelDesign, Code128(j, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                                End If
                                Check = Check + (j * Max)
                                Max = Max + 1
                                ' Exit For leaves j on the matched row, so the advance after the
                                ' inner loop uses that symbol's width.
                                Exit For
                            End If
                        Next
                        ' If no row matched, j ends one past the last row and this index throws.
                        ' The outer Catch then ends the call before the printer is contacted.
                        CurrentX = CurrentX + (BarcodeNarrow * Code128(j, 2).Length)
                    Next

                    ' Value 99 is the Code 128 switch from Code B to Code C. It is weighted and
                    ' counted like a data symbol.
                    k = 99
                    STAMPA_LINEE(cLabelDesign, Code128(k, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    If SecondLabelOffset > 0 Then
                        STAMPA_LINEE(cLabelDesign, Code128(k, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    End If
                    CurrentX = CurrentX + (BarcodeNarrow * Code128(k, 2).Length)
                    Check = Check + (k * Max)
                    Max = Max + 1

                    ' Integer division takes whole pairs only; for example "12345" yields "12" and
                    ' "34", leaving "5" for the odd-length branch below.
                    For i = 0 To ((BarcodePart2.Length \ 2) - 1)
                        For j = 0 To Code128.GetUpperBound(0)
                            ' The pair is compared with the value column as text, so "07" selects
                            ' row 7. A pair that matches no row throws at the width advance, as in
                            ' the Code B loop.
                            If BarcodePart2.Substring(i * 2, 2) = Code128(j, 0) Then
                                STAMPA_LINEE(cLabelDesign, Code128(j, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                                If SecondLabelOffset > 0 Then
                                    STAMPA_LINEE(cLabelDesign, Code128(j, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                                End If
                                Check = Check + (j * Max)
                                Max = Max + 1
                                Exit For
                            End If
                        Next
                        CurrentX = CurrentX + (BarcodeNarrow * Code128(j, 2).Length)
                    Next

                    ' Code C holds digit pairs only: value 100 goes back to Code B for an odd last digit.
                    If BarcodePart2.Length Mod 2 = 1 Then
                        ' AscW minus 32 turns the digit into its Code B value. For example, "5" is
                        ' 53, giving row 21, whose character is "5". Both symbols add to the
                        ' checksum with increasing weights.
                        For Each k In New Byte() {100, AscW(BarcodePart2(BarcodePart2.Length - 1)) - 32}
                            STAMPA_LINEE(cLabelDesign, Code128(k, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                            If SecondLabelOffset > 0 Then
                                STAMPA_LINEE(cLabelDesign, Code128(k, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                            End If
                            CurrentX = CurrentX + (BarcodeNarrow * Code128(k, 2).Length)
                            Check = Check + (k * Max)
                            Max = Max + 1
                        Next
                    End If

                    ' Example with Barcode "AB" and no digits: 104×1 + 33×1 + 34×2 + 99×3 = 502,
                    ' and 502 Mod 103 = 90, so row 90 is drawn as the check symbol.
                    Check = Check Mod 103

                    STAMPA_LINEE(cLabelDesign, Code128(Check, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    If SecondLabelOffset > 0 Then
                        STAMPA_LINEE(cLabelDesign, Code128(Check, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    End If
                    CurrentX = CurrentX + (BarcodeNarrow * Code128(Check, 2).Length)

                    ' The stop row's pattern is 13 modules long. CurrentX is not advanced after it
                    ' because nothing follows.
                    STAMPA_LINEE(cLabelDesign, Code128(106, 2), CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    If SecondLabelOffset > 0 Then
                        STAMPA_LINEE(cLabelDesign, Code128(106, 2), SecondLabelOffset + CurrentX, CurrentY, BarcodeNarrow, BarcodeNarrow, BarcodeHeight)
                    End If
                    '120617 fine modifica
                End If
            End If


            If PrintText Then

                ' Only text-only labels take the signed additional offsets, and TextHeight is
                ' replaced, not adjusted, by additionaloffsetH.
                If PrintBarcode = False Then
                    Try
                        ' VB checks overflow here. A sum below zero or above the UInt16 range
                        ' throws, the message is shown, and drawing continues with whatever values
                        ' were already assigned.
                        TextX = TextX + additionaloffsetX
                        TextY = TextY + additionaloffsetY
                        TextHeight = additionaloffsetH

                    Catch ex As Exception
                        MsgBox("VALORI OFFSET NON VALIDI")
                    End Try


                End If
                ' The text is placed at TextX, and the optional second copy at SecondTextOffset as
                ' an absolute X with the same TextY.
                cLabelDesign.DrawTextPCFont(Stringa, Font, 1, 100, 100, TextHeight, 8, TextX, TextY, 300)
                If SecondTextOffset > 0 Then cLabelDesign.DrawTextPCFont(Stringa, Font, 1, 100, 100, TextHeight, 8, SecondTextOffset, TextY, 300)
            End If

            ' Connect returns 0 on success. Any other code skips printing and is shown to the
            ' user, so the drawn design is discarded.
            retcode = cLabelPrinter.Connect(type, ipAddr)
            If 0 = retcode Then

                ' Print darkness is changed only when the printer reports 999999; otherwise its
                ' current setting is kept.
                If 999999 = cLabelPrinter.GetPrintDarkness Then
                    cLabelPrinter.SetPrintDarkness(10)
                End If

                ' The return codes of both offset calls are overwritten, so only the Print result
                ' decides whether an error is shown.
                retcode = cLabelPrinter.SetVerticalOffset(VerticalOffset)
                retcode = cLabelPrinter.SetHorizontalOffset(HorizontalOffset)
                retcode = cLabelPrinter.Print(cLabelDesign, nCopie)
                ' Disconnect runs before the error check, so the connection is released even when
                ' Print fails.
                cLabelPrinter.Disconnect()
                If 0 <> retcode Then
                    MessageBox.Show("Print Error : " + retcode.ToString, "Citizen_Label_sample", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Connect Error : " + retcode.ToString, "Citizen_Label_sample", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Catches any exception raised above, including the index and substring errors from
            ' unmatched barcode input.
            MsgBox("ERRORE FUNZIONE STAMPA BARCODE")
        End Try
    End Function
    ''' <summary>
    ''' Draws one symbol pattern starting at startX. For every "1" it draws a vertical line of
    ''' length altezza with pen width penna, and it steps passo dots per module whether the module
    ''' is a bar or a gap.
    ''' </summary>
    Public Sub STAMPA_LINEE(ByRef oggetto As LabelDesign, codifica As String, startX As UInt16, startY As UInt16, passo As UInt16, penna As UInt16, altezza As UInt16)
        Dim posX As UInt16 = startX
        Dim posY As UInt16 = startY
        ' Example: pattern "1101" with passo 2 draws lines at X offsets 0, 2 and 6, leaving the
        ' gap at 4 empty.
        For n = 0 To codifica.Length - 1
            If (codifica(n) = "1") Then
                oggetto.DrawLine(posX, posY, posX, posY + altezza, penna)
            End If
            posX = posX + passo
        Next
    End Sub
End Module
