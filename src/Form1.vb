Public Class Form1
    Dim iohandle As Integer
    Dim ioread(7) As Byte
    Dim iowrite(7) As Byte
    Dim ioadusettings(63) As Byte
    Dim ioadudata(63) As Byte
    Dim SPIsettings(63) As Byte
    Dim SPIsend(63) As Byte
    Dim SPIread(63) As Byte
    Dim retint As Integer
    Dim value_VJ6, value_IJ8, value_VJ10, value_VJ8 As UInt16
    ''' <summary>
    ''' Bound 100 gives 101 slots (0 to 100), so Min and Max cover the last 101 readings. Slots not
    ''' yet written hold 0 and count toward Min.
    ''' </summary>
    Dim spgJ6a(100), spgj8a(100), stromj8a(100), spgj10a(100) As Double
    Dim wertezaehler As Integer
    Dim spgJ6max, stromJ8max, spgJ10max, spgJ8max, spgJ6min, stromJ8min, spgJ10min, spgJ8min As Double
    Dim Spgeingabe As Double
    Dim Dauwert As UInt16
    Dim StopFlag As Boolean
    Dim Dauwertarray(1) As Byte

    Private Sub BtnStart_Click(sender As System.Object, e As System.EventArgs) Handles BtnStart.Click
        StopFlag = False
        ' This loop runs on the UI thread. DoEvents lets the Stop click and FormClosed set
        ' StopFlag between reads.
        While (StopFlag = False)

            ioadudata(0) = &H1D             'Datenabfolge Doc S.107 (&H1D = 29)
            retint = iow.IowKitRead(iohandle, 1, ioadudata(0), 64)

            ' Each reading is two bytes with the low byte first, after the byte at index 0. For
            ' example, bytes 1 and 2 of &H00 and &H10 give 4096.
            value_VJ6 = ioadudata(2) * 256 + ioadudata(1)
            value_IJ8 = ioadudata(4) * 256 + ioadudata(3)
            value_VJ10 = ioadudata(6) * 256 + ioadudata(5)
            value_VJ8 = ioadudata(8) * 256 + ioadudata(7)

            '========= unsortiert nach spgJ6, spgJ8, stromJ8, spgJ10 ===========
            spgJ6a(wertezaehler) = value_VJ6
            spgj8a(wertezaehler) = value_VJ8
            stromj8a(wertezaehler) = value_IJ8
            spgj10a(wertezaehler) = value_VJ10

            wertezaehler = wertezaehler + 1
            ' The counter wraps after index 100, so the oldest slot is overwritten first.
            If wertezaehler > 100 Then wertezaehler = 0

            ''======== spgJ6 ================
            spgJ6max = spgJ6a.Max * 0.00025390625 * 1.2019230769230769                '    weitere Rechnungen dazu siehe S.17
            spgJ6min = spgJ6a.Min * 0.00025390625 * 1.2019230769230769

            TxBxJ6Spg.Text = Format(spgJ6max, "#0.000")
            TxBxJ6Spgmin.Text = Format(spgJ6min, "#0.000")
            ''======== stromJ8 ==============
            stromJ8max = stromj8a.Max * 0.00025390625
            stromJ8min = stromj8a.Min * 0.00025390625

            TxBxJ8Strom.Text = Format(stromJ8max, "#0.000")
            TxBxJ8Strommin.Text = Format(stromJ8min, "#0.000")
            ''======== Spg J10 ==============
            spgJ10max = spgj10a.Max * 0.00025390625 * 2.4038461538461537
            spgJ10min = spgj10a.Min * 0.00025390625 * 2.4038461538461537

            TxBxSpgJ10.Text = Format(spgJ10max, "#0.000")
            TxBxJ10min.Text = Format(spgJ10min, "#0.000")
            ''======== Spg J8 ==============
            spgJ8max = spgj8a.Max * 0.00025390625 * 2.8846153846153846
            spgJ8min = spgj8a.Min * 0.00025390625 * 2.8846153846153846

            TxBxJ8Spg.Text = Format(spgJ8max, "#0.000")
            TxBxJ8Spgmin.Text = Format(spgJ8min, "#0.000")

            Application.DoEvents()

        End While
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        StopFlag = True
        iow.IowKitCloseDevice(iohandle)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        iohandle = iow.IowKitOpenDevice()
        If iohandle = 0 Then
            MessageBox.Show("Hardware nicht angeschlossen!", "ERROR")
            End
        End If

        ioadusettings(0) = &H1C             'ADU Spezifikation Doc S.103 (&H1C = 28)
        ioadusettings(1) = &H1              'byte 1 (channelmask) Bit (0 - 4) Calibration mode, Bit(6,7) channel mode: = 1 (&H1)  (Single-Ended)
        ioadusettings(2) = &H4              'byte 2 1  MHz Clock = 4 (&H4), Clock is 2, 3, 5, 6, 7!
        ioadusettings(3) = &H7              'byte 3 Reference mode: 00 = pos. Reference; 01 = neg. Reference; 10 = extern.; 11 = VDD-Reference; 
        ioadusettings(4) = &H0              'byte 4 setting=0 for normal operation Single Conversion
        retint = iow.IowKitWrite(iohandle, 1, ioadusettings(0), 64)

        iowrite(0) = &H0
        iowrite(1) = &HFF
        iowrite(2) = &HFF
        iowrite(3) = &HFF
        iowrite(4) = &HFF
        iowrite(5) = &HFF
        iowrite(6) = &HFF
        iowrite(7) = &HFF
        ' Byte 0 is report 0, and all seven output bytes start at &HFF.
        retint = iow.IowKitWrite(iohandle, 0, iowrite(0), 8)
    End Sub

    Private Sub BtnStop_Click(sender As System.Object, e As System.EventArgs) Handles BtnStop.Click
        StopFlag = True
    End Sub

    Private Sub BtnAusgangspg_Click(sender As System.Object, e As System.EventArgs) Handles BtnAusgangspg.Click
        ' Text that is not a number throws here.
        Spgeingabe = TxBxSpgeingabe.Text

        ' 5 V gives 1706.25, which is stored as 1706. Input below 0 or above about 192 does not
        ' fit UInt16 and throws.
        Dauwert = 341.25 * Spgeingabe

        Dauwertarray = Bitmanipulation.SeparateHiByteLoByte(Dauwert)

        ' Bits 4 to 7 of this byte are overwritten, so only its low four bits carry the value.
        Dauwertarray(1) = Bitmanipulation.SetBit(Dauwertarray(1), 4)         '=^Kanal 4 //        SetBit setzt Bit auf 1
        Dauwertarray(1) = Bitmanipulation.ClearBit(Dauwertarray(1), 5)       '=^Kanal 5 //      ClearBit loescht Bit auf 0
        Dauwertarray(1) = Bitmanipulation.SetBit(Dauwertarray(1), 6)    '=^Kanal 6
        Dauwertarray(1) = Bitmanipulation.ClearBit(Dauwertarray(1), 7)    '=^Kanal 7

        '================================================================================ Datenreihenfolge wichtig!!!!
        'Bit 0 = Mode of the CS in slave mode
        '   0: CS Active for each Byte
        '   1: CS Active for each Frame
        'Bit 1 = Mode of the CS in slave mode
        '    0: Slave reads CS line
        '    1: Slave drives iow-packet-bit
        'Bit 2 = CS line status in slave mode
        'Bit 3 = Active time SPI CS line in slave mode
        SPIsettings(0) = &H8         'Cmd
        SPIsettings(1) = &H1         'size
        SPIsettings(2) = &H0          'mode
        SPIsettings(3) = &HFA        '&HFA = 250
        retint = iow.IowKitWrite(iohandle, 1, SPIsettings(0), 64)

        ' Bit 7 of iowrite(6) stays low only while the SPI frame is written and its answer read.
        ' It goes high again afterwards.
        iowrite(6) = Bitmanipulation.ClearBit(iowrite(6), 7)
        retint = iow.IowKitWrite(iohandle, 0, iowrite(0), 8)


        SPIsend(0) = &H9
        SPIsend(1) = &H2             'size
        SPIsend(2) = &H0              'Busconfiguration
        ' Dauwertarray(1) is sent before Dauwertarray(0).
        SPIsend(3) = Dauwertarray(1)
        SPIsend(4) = Dauwertarray(0)
        retint = iow.IowKitWrite(iohandle, 1, SPIsend(0), 64)

        retint = iow.IowKitRead(iohandle, 1, SPIread(0), 64)

        iowrite(6) = Bitmanipulation.SetBit(iowrite(6), 7)
        retint = iow.IowKitWrite(iohandle, 0, iowrite(0), 8)
    End Sub
End Class
