''' <summary>
''' Drives Form1 as the program does, with the board's stand-in from stubs/ (libiowkit.so on
''' LD_LIBRARY_PATH). Each test reads the reports the stand-in logged.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own log file and reads only
    ''' its own reports.
    ''' </summary>
    Private ReadOnly logPath As String = Path.GetTempFileName()

    ''' <summary>
    ''' Both environment variables are set before the form is created, so they are in place for any
    ''' board call the form makes.
    ''' </summary>
    Private Function OpenForm(readings As String) As Form1
        Dim adcPath = Path.GetTempFileName()
        File.WriteAllText(adcPath, readings)
        Environment.SetEnvironmentVariable("IOWKIT_ADC", adcPath)
        Environment.SetEnvironmentVariable("IOWKIT_LOG", logPath)
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartSetsUpAdcAndPorts()
        Dim form = OpenForm("1 2 3 4")
        Try
            ' Showing the form alone yields exactly these two reports, pipe 1 first, then pipe 0.
            Assert.Equal({"1: 1C 01 04 07 00 00 00 00", "0: 00 FF FF FF FF FF FF FF"}, File.ReadAllLines(logPath))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartStopShowsMaximaAndMinimaOfReadings()
        ' 4096 is the full scale of each channel: J6 1.25 V, J8 1.04 A, J10 2.5 V, J8 3 V.
        Dim form = OpenForm("4096 1024 1024 2048" & vbLf & "2048 2048 4096 1024" & vbLf)
        Try
            For round = 1 To 2
                ' The Stop click is queued on the message loop, so it runs later, while Start's
                ' click is under way.
                form.BeginInvoke(New MethodInvoker(AddressOf form.BtnStop.PerformClick))
                form.BtnStart.PerformClick()
            Next
            ' Each value is a channel's maximum scaled to full scale: 4096 gives 1.250 V on J6,
            ' and 2048 of 4096 gives 0.520 A on J8.
            Assert.Equal({"1.250", "0.520", "2.500", "1.500"},
                         {form.TxBxJ6Spg.Text, form.TxBxJ8Strom.Text, form.TxBxSpgJ10.Text, form.TxBxJ8Spg.Text})
            ' Fewer than 101 readings: the slots still empty hold 0.
            Assert.Equal({"0.000", "0.000", "0.000", "0.000"},
                         {form.TxBxJ6Spgmin.Text, form.TxBxJ8Strommin.Text, form.TxBxJ10min.Text, form.TxBxJ8Spgmin.Text})
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OutputVoltageSendsDacValueOverSpi()
        Dim form = OpenForm("1 2 3 4")
        Try
            form.TxBxSpgeingabe.Text = "abc"
            ' The failed click logs nothing, since the log holds exactly four lines after the two
            ' start-up reports.
            Assert.Throws(Of InvalidCastException)(Sub() form.BtnAusgangspg.PerformClick())
            form.TxBxSpgeingabe.Text = "5"
            form.BtnAusgangspg.PerformClick()
            Assert.Equal({"1: 08 01 00 FA 00 00 00 00", "0: 00 FF FF FF FF FF 7F FF",
                          "1: 09 02 00 56 AA 00 00 00", "0: 00 FF FF FF FF FF FF FF"},
                         File.ReadAllLines(logPath).Skip(2))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingReleasesBoard()
        Dim form = OpenForm("1 2 3 4")
        form.Close()
        ' Closing the form makes "closed" the last line in the log.
        Assert.Equal("closed", File.ReadAllLines(logPath).Last())
    End Sub
End Class
