' Each command job through Form1's buttons, boxes and labels, against the board stand-in.
Public Class BoardTests
    <Fact>
    Public Sub ButtonsSwapAndPortOpensWithTheBoardsSettings()
        Using board As New Board()
            board.Click("btnInicializar")
            Dim com As IO.Ports.SerialPort = GetType(Form1).GetField("com", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(board.Form)
            Assert.True(com.IsOpen)
            ' Expected: 38400 baud, 8 data bits, two stop bits, no parity and code page 1252.
            Assert.Equal({38400, 8, IO.Ports.StopBits.Two, IO.Ports.Parity.None, 1252}, {com.BaudRate, com.DataBits, com.StopBits, com.Parity, com.Encoding.CodePage})
            Assert.False(board("btnInicializar").Enabled)
            Assert.True(board("btnFecharPorta").Enabled)

            ' Commands 38, 39, 36 and 37 carry no data byte and get no answer, so each printed
            ' line is just two bytes.
            ClickSwaps(board, "btn_disable_timeout", "btn_enable_timeout", "00 38")
            ClickSwaps(board, "btn_enable_timeout", "btn_disable_timeout", "00 39")
            ClickSwaps(board, "btn_disable_regulator", "btn_enable_regulator", "00 36")
            ClickSwaps(board, "btn_enable_regulator", "btn_disable_regulator", "00 37")

            board.Click("btnFecharPorta")
            Assert.False(com.IsOpen)
            Assert.True(board("btnInicializar").Enabled)
            Assert.False(board("btnFecharPorta").Enabled)
        End Using
    End Sub

    ' Clicks one button of a pair, checks the command sent and that the other button is now the one enabled.
    Private Shared Sub ClickSwaps(board As Board, clicked As String, other As String, sent As String)
        board.Click(clicked)
        ' Taken waits at most ten seconds, so a click that sends nothing fails here instead of
        ' hanging the test.
        Assert.Equal(sent, board.Taken())
        Assert.False(board(clicked).Enabled)
        Assert.True(board(other).Enabled)
    End Sub

    <Fact>
    Public Sub SpeedsSentAreReadBack()
        Using board As New Board()
            board.Click("btnInicializar")
            board("UpDownRE").Value = 200
            board("UpDownRD").Value = 60
            board.Click("btnEnviarUpDown")
            ' The right box's 200 (C8) goes first as command 32 for speed 2, then the left box's
            ' 60 (3C) as command 31 for speed 1.
            Assert.Equal("00 32 C8", board.Taken())
            Assert.Equal("00 31 3C", board.Taken())
            board.Click("btn_get_speed_1")
            board.Click("btn_get_speed_2")
            Assert.Equal({"60", "200"}, {board("lbl_get_speed_1").Text, board("lbl_get_speed_2").Text})
        End Using
    End Sub

    <Fact>
    Public Sub AccelerationAndModeSetAreReadBack()
        Using board As New Board()
            board.Click("btnInicializar")
            board("UpDownAcceleration").Value = 9
            board("UpDownMode").Value = 3
            board.Click("btn_set_acceleration")
            board.Click("btn_set_mode")
            board.Click("btn_get_acceleration")
            board.Click("btn_get_mode")
            Assert.Equal({"9", "3"}, {board("lbl_get_acceleration").Text, board("lbl_get_mode").Text})
        End Using
    End Sub

    ' Encoder 2 is 01 00 01 02 on the wire: the label leaves out the most significant byte.
    <Fact>
    Public Sub EachEncoderShowsItsLowThreeBytes()
        ' Encoder 1 is 66051, 00 01 02 03 on the wire, so with a zero top byte its label shows it
        ' whole.
        Using board As New Board("encoder1=66051", "encoder2=16777474")
            board.Click("btnInicializar")
            board.Click("btn_get_encoder_1")
            board.Click("btn_get_encoder_2")
            Assert.Equal({"66051", "258"}, {board("lbl_get_encoder_1").Text, board("lbl_get_encoder_2").Text})
        End Using
    End Sub

    <Fact>
    Public Sub BothEncodersAreReadAndReset()
        Using board As New Board("encoder1=66051", "encoder2=258")
            board.Click("btnInicializar")
            ' Command 25 gets eight bytes, encoder 1's four and then encoder 2's, and fills both
            ' labels from one read.
            board.Click("btn_get_encoders")
            Assert.Equal({"66051", "258"}, {board("lbl_get_encoder_1").Text, board("lbl_get_encoder_2").Text})
            board.Click("btn_reset_encoders")
            board.Click("btn_get_encoders")
            Assert.Equal({"0", "0"}, {board("lbl_get_encoder_1").Text, board("lbl_get_encoder_2").Text})
        End Using
    End Sub

    ' Bytes 128 and 150 are ones that code page 1252 would decode to other characters.
    <Fact>
    Public Sub VoltsCurrentsAndVersionShowInTenthsAndWhole()
        Using board As New Board("volts=128", "current1=150", "current2=20", "version=2")
            board.Click("btnInicializar")
            board.Click("btn_get_volts")
            board.Click("btn_get_current_1")
            board.Click("btn_get_current_2")
            board.Click("btn_get_version")
            ' Volts and currents show in tenths, so 128 is 12.8, 150 is 15 and 20 is 2, while the
            ' version byte 2 shows whole.
            Assert.Equal({"12.8", "15", "2", "2"}, {board("lbl_get_volts").Text, board("lbl_get_current_1").Text, board("lbl_get_current_2").Text, board("lbl_get_version").Text})
        End Using
    End Sub

    <Fact>
    Public Sub VoltsAndCurrentsAreReadTogether()
        Using board As New Board("volts=121", "current1=15", "current2=20")
            board.Click("btnInicializar")
            ' Command 2C gets three bytes, volts, current 1 and current 2, here 121, 15 and 20,
            ' shown as 12.1, 1.5 and 2.
            board.Click("btn_get_vi")
            Assert.Equal({"12.1", "1.5", "2"}, {board("lbl_get_volts").Text, board("lbl_get_current_1").Text, board("lbl_get_current_2").Text})
        End Using
    End Sub

    <Fact>
    Public Sub ReceiveSerialDataReturnsTheLinesThatCameIn()
        ' COM7 is not the COM box's start value, and nothing is clicked before reading.
        Using board As New Board("port=COM7")
            board.Type("first")
            ' Both lines are sent before the read, so one call must return them together, each
            ' ending in a line break.
            board.Type("second")
            Assert.Equal("first" & vbCrLf & "second" & vbCrLf, board.Form.ReceiveSerialData())
        End Using
    End Sub
End Class
