''' <summary>
''' Fills DataGridViewCH with a read-out table of channels when the form loads. Each row holds a
''' channel name, its frequency and a switch pattern taken from a local array. The rows come in two
''' groups separated by a blank row. The array index follows the row number with a shift of one
''' after the gap.
''' </summary>
Public Class FormDTS200_Tabella

    Private Sub FormTabella_DTS200_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' There are 57 patterns with indices 0..56. The first six characters give the index in
        ' binary with the least significant bit first, and the last four are always zero; for
        ' example 5 gives "1010000000".
        Dim DIPSW(56) As String

        'Scrivere i valori da 0 a 56 nell'array di stringhe, partendo da 0
        DIPSW(0) = "0000000000"     '0 = 000000
        DIPSW(1) = "1000000000"     '1 = 100000
        DIPSW(2) = "0100000000"     '2 = 010000
        DIPSW(3) = "1100000000"     '3 = 110000
        DIPSW(4) = "0010000000"     '4 = 001000
        DIPSW(5) = "1010000000"     '5 = 101000
        DIPSW(6) = "0110000000"     '6 = 011000
        DIPSW(7) = "1110000000"     '7 = 111000
        DIPSW(8) = "0001000000"     '8 = 000100
        DIPSW(9) = "1001000000"     '9 = 100100
        DIPSW(10) = "0101000000"     '10 = 010100
        DIPSW(11) = "1101000000"     '11 = 110100
        DIPSW(12) = "0011000000"     '12 = 001100
        DIPSW(13) = "1011000000"     '13 = 101100
        DIPSW(14) = "0111000000"     '14 = 011100
        DIPSW(15) = "1111000000"     '15 = 111100
        DIPSW(16) = "0000100000"     '16 = 000010
        DIPSW(17) = "1000100000"     '17 = 100010
        DIPSW(18) = "0100100000"     '18 = 010010
        DIPSW(19) = "1100100000"     '19 = 110010
        DIPSW(20) = "0010100000"     '20 = 001010
        DIPSW(21) = "1010100000"     '21 = 101010
        DIPSW(22) = "0110100000"     '22 = 011010
        DIPSW(23) = "1110100000"     '23 = 111010
        DIPSW(24) = "0001100000"     '24 = 000110
        DIPSW(25) = "1001100000"     '25 = 100110
        DIPSW(26) = "0101100000"     '26 = 010110
        DIPSW(27) = "1101100000"     '27 = 110110
        DIPSW(28) = "0011100000"     '28 = 001110
        DIPSW(29) = "1011100000"     '29 = 101110
        DIPSW(30) = "0111100000"     '30 = 011110
        DIPSW(31) = "1111100000"     '31 = 111110
        DIPSW(32) = "0000010000"     '32 = 000001
        DIPSW(33) = "1000010000"     '33 = 100001
        DIPSW(34) = "0100010000"     '34 = 010001
        DIPSW(35) = "1100010000"     '35 = 110001
        DIPSW(36) = "0010010000"     '36 = 001001
        DIPSW(37) = "1010010000"     '37 = 101001
        DIPSW(38) = "0110010000"     '38 = 011001
        DIPSW(39) = "1110010000"     '39 = 111001
        DIPSW(40) = "0001010000"     '40 = 000101
        DIPSW(41) = "1001010000"     '41 = 100101
        DIPSW(42) = "0101010000"     '42 = 010101
        DIPSW(43) = "1101010000"     '43 = 110101
        DIPSW(44) = "0011010000"     '44 = 001101
        DIPSW(45) = "1011010000"     '45 = 101101
        DIPSW(46) = "0111010000"     '46 = 011101
        DIPSW(47) = "1111010000"     '47 = 111101
        DIPSW(48) = "0000110000"     '48 = 000011
        DIPSW(49) = "1000110000"     '49 = 100011
        DIPSW(50) = "0100110000"     '50 = 010011
        DIPSW(51) = "1100110000"     '51 = 110011
        DIPSW(52) = "0010110000"     '52 = 001011
        DIPSW(53) = "1010110000"     '53 = 101011
        DIPSW(54) = "0110110000"     '54 = 011011
        DIPSW(55) = "1110110000"     '55 = 111011
        DIPSW(56) = "0001110000"     '56 = 000111


        Dim n As Integer
        'Imposto il numero dei valori
        DataGridViewCH.RowCount = 59

        'Scarico la matrice nella DatagridView
        For n = 0 To 7
            DataGridViewCH(0, n).Value = "E" & (5 + n).ToString
            ' The first group steps by 7 MHz from 177.5; for example n=3 gives E8 at 198.5 MHz.
            ' Double.ToString uses the decimal separator of the current culture.
            DataGridViewCH(1, n).Value = (177.5 + n * 7).ToString & " MHz"
            DataGridViewCH(2, n).Value = DIPSW(n)

        Next

        For n = 9 To 57

            DataGridViewCH(0, n).Value = "E" & (12 + n).ToString
            ' The second group steps by 8 MHz; n=9 gives E21 at 474 MHz and n=57 gives E69 at 858
            ' MHz.
            DataGridViewCH(1, n).Value = (402.0 + n * 8).ToString & " MHz"
            ' The n-1 offset makes up for the blank row, so this group uses patterns 8..56 after
            ' the first group used 0..7.
            DataGridViewCH(2, n).Value = DIPSW(n - 1)
        Next
        ' Pending window messages are processed before the load handler returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub
End Class
