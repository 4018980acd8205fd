' Drives a device over a serial port from a Windows form. The open button stores an opened port in
' the shared field com. Every command handler then writes a zero byte, a command byte and
' sometimes one value byte to that port. Query handlers read back one to eight reply bytes with
' ReadByte right after writing, and show them in labels, some scaled by a tenth or combined from
' several bytes. A separate function opens its own port, COM7, and collects text lines until one
' second passes without a line.
Imports System.IO.Ports
Imports System.Text

Public Class Form1
    ''' <summary>
    ''' Returns each line received on COM7 with CrLf after it, or an empty string when no line
    ''' arrives within the first second; this port is opened and disposed here and is separate from
    ''' the field com.
    ''' </summary>
    Public Function ReceiveSerialData() As String
        Dim Incoming As String
        Dim ReturnData As String = ""
        Using com2 As IO.Ports.SerialPort = _
            My.Computer.Ports.OpenSerialPort("COM7")

            ' The data ends when no line comes in within the read timeout.
            com2.ReadTimeout = 1000
            Do
                Try
                    Incoming = com2.ReadLine()
                Catch ex As TimeoutException
                    ' Turning the timeout into Nothing lets the single test below end the loop;
                    ' other exceptions are not caught and leave the function, with Using still
                    ' disposing the port.
                    Incoming = Nothing
                End Try
                If Incoming Is Nothing Then
                    Exit Do
                Else
                    ' ReadLine strips the newline, so it is put back as CrLf: lines "a" and "b"
                    ' give "a" & vbCrLf & "b" & vbCrLf.
                    ReturnData &= Incoming & vbCrLf

                End If
            Loop
            com2.Close()
        End Using
        ReceiveSerialData = ReturnData
    End Function
    ''' <summary>
    ''' End stops the application at once, skipping the form's closing events.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        'botão sair
        End

    End Sub


    ''' <summary>
    ''' Nothing is sent on change; UpDownRE's value is only read when btnEnviarUpDown is clicked.
    ''' </summary>
    Private Sub UpDownRE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDownRE.ValueChanged

    End Sub

    ''' <summary>
    ''' Likewise, UpDownRD's value is only read by btnEnviarUpDown_Click.
    ''' </summary>
    Private Sub UpDownRD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDownRD.ValueChanged

    End Sub

    ''' <summary>
    ''' Sends two three-byte commands back to back: 0, 50, then UpDownRE's value, and 0, 49, then
    ''' UpDownRD's value. Each byte goes out by its own Write of a one-char array, and com's code
    ''' page turns each char into one byte.
    ''' </summary>
    Private Sub btnEnviarUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarUpDown.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(50)
        com.Write(comando, 0, 1)
        ' The Decimal Value is converted to Integer for Chr, so a value of 100 goes out as byte
        ' 100.
        comando(0) = Chr(UpDownRE.Value)
        com.Write(comando, 0, 1)

        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(49)
        com.Write(comando, 0, 1)
        comando(0) = Chr(UpDownRD.Value)
        com.Write(comando, 0, 1)

    End Sub

    ''' <summary>
    ''' Must run before any other command button, because every command handler writes to com and
    ''' com stays Nothing until this assigns it. OpenSerialPort returns a port already open under
    ''' the name typed in txtCOM, and the settings below are applied to that open port.
    ''' </summary>
    Private Sub btnInicializar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInicializar.Click
        com = My.Computer.Ports.OpenSerialPort(txtCOM.Text)
        ' Code page 1252 encodes every char as a single byte, so each one-char Write puts exactly
        ' one byte on the wire.
        com.Encoding = System.Text.Encoding.GetEncoding(1252)
        com.DataBits = 8
        ' Together with 8 data bits, two stop bits and no parity, this framing has to match the
        ' device's.
        com.BaudRate = 38400
        com.StopBits = IO.Ports.StopBits.Two
        com.Parity = IO.Ports.Parity.None


        ' Only the close button is enabled while com is open, and the reverse after closing, so
        ' open and close alternate.
        btnInicializar.Enabled = False
        btnFecharPorta.Enabled = True

    End Sub
    ''' <summary>
    ''' Shared by all command handlers. It is set by btnInicializar_Click and closed by
    ''' btnFecharPorta_Click, after which writes to it throw until it is opened again.
    ''' </summary>
    Dim com As IO.Ports.SerialPort
    Private Sub btnFecharPorta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFecharPorta.Click
        com.Close()
        btnInicializar.Enabled = True
        btnFecharPorta.Enabled = False
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shown at startup because every command button needs com opened first.
        MessageBox.Show("Antes de Controlar: Abrir porta COM")
    End Sub

    ''' <summary>
    ''' Two-byte command 0, 57 with no value. The paired disable button sends 0, 56, and each
    ''' handler flips which of the two buttons is enabled.
    ''' </summary>
    Private Sub btn_enable_timeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_enable_timeout.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(57)
        com.Write(comando, 0, 1)

        btn_enable_timeout.Enabled = False
        btn_disable_timeout.Enabled = True

    End Sub

    Private Sub btn_disable_timeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disable_timeout.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(56)
        com.Write(comando, 0, 1)

        btn_enable_timeout.Enabled = True
        btn_disable_timeout.Enabled = False

    End Sub

    ''' <summary>
    ''' Same three-byte form as btnEnviarUpDown: 0, 51, then the value of UpDownAcceleration.
    ''' </summary>
    Private Sub btn_set_acceleration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_set_acceleration.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(51)
        com.Write(comando, 0, 1)
        comando(0) = Chr(UpDownAcceleration.Value)
        com.Write(comando, 0, 1)
    End Sub

    ''' <summary>
    ''' Three bytes: 0, 52, then the value of UpDownMode.
    ''' </summary>
    Private Sub btn_set_mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_set_mode.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(52)
        com.Write(comando, 0, 1)
        comando(0) = Chr(UpDownMode.Value)
        com.Write(comando, 0, 1)

    End Sub

    ''' <summary>
    ''' Writes 0, 33, then reads one reply byte (0 to 255) and shows it as a decimal number.
    ''' </summary>
    Private Sub btn_get_speed_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_speed_1.Click
        Dim velocidade As Integer
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(33)
        com.Write(comando, 0, 1)
        ' No ReadTimeout is set on com, so ReadByte keeps SerialPort's default and waits without
        ' limit for the reply, holding the click handler until it comes.
        velocidade = com.ReadByte()
        lbl_get_speed_1.Text = velocidade


    End Sub

    ''' <summary>
    ''' Same as speed 1, with command byte 34.
    ''' </summary>
    Private Sub btn_get_speed_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_speed_2.Click
        Dim velocidade As Integer
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(34)
        com.Write(comando, 0, 1)
        velocidade = com.ReadByte()
        lbl_get_speed_2.Text = velocidade

    End Sub

    ''' <summary>
    ''' Reads four reply bytes, most significant first, and builds the shown number from the last
    ''' three: replies 0, 1, 2, 3 give 1*65536 + 2*256 + 3 = 66051, so the result lies between 0 and
    ''' 16777215.
    ''' </summary>
    Private Sub btn_get_encoder_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_encoder_1.Click
        Dim encoder_byte_3, encoder_byte_2, encoder_byte_1, encoder_byte_0 As Integer
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(35)
        com.Write(comando, 0, 1)
        encoder_byte_3 = com.ReadByte()
        encoder_byte_2 = com.ReadByte()
        encoder_byte_1 = com.ReadByte()
        encoder_byte_0 = com.ReadByte()
        lbl_get_encoder_1.Text = encoder_byte_2 * 256 * 256 + encoder_byte_1 * 256 + encoder_byte_0

    End Sub

    ''' <summary>
    ''' Same reading and arithmetic as encoder 1, with command byte 36.
    ''' </summary>
    Private Sub btn_get_encoder_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_encoder_2.Click
        Dim encoder_byte_3, encoder_byte_2, encoder_byte_1, encoder_byte_0 As Integer
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(36)
        com.Write(comando, 0, 1)
        encoder_byte_3 = com.ReadByte()
        encoder_byte_2 = com.ReadByte()
        encoder_byte_1 = com.ReadByte()
        encoder_byte_0 = com.ReadByte()
        lbl_get_encoder_2.Text = encoder_byte_2 * 256 * 256 + encoder_byte_1 * 256 + encoder_byte_0

    End Sub

    ''' <summary>
    ''' Command 37 returns eight bytes, encoder 1's four and then encoder 2's four. All are read
    ''' before either label is set, and each number is built from its last three bytes, as in the
    ''' single queries.
    ''' </summary>
    Private Sub btn_get_encoders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_encoders.Click
        Dim encoder_1_byte_3, encoder_1_byte_2, encoder_1_byte_1, encoder_1_byte_0, encoder_2_byte_3, encoder_2_byte_2, encoder_2_byte_1, encoder_2_byte_0 As Integer
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(37)
        com.Write(comando, 0, 1)
        encoder_1_byte_3 = com.ReadByte()
        encoder_1_byte_2 = com.ReadByte()
        encoder_1_byte_1 = com.ReadByte()
        encoder_1_byte_0 = com.ReadByte()

        encoder_2_byte_3 = com.ReadByte()
        encoder_2_byte_2 = com.ReadByte()
        encoder_2_byte_1 = com.ReadByte()
        encoder_2_byte_0 = com.ReadByte()

        lbl_get_encoder_1.Text = encoder_1_byte_2 * 256 * 256 + encoder_1_byte_1 * 256 + encoder_1_byte_0
        lbl_get_encoder_2.Text = encoder_2_byte_2 * 256 * 256 + encoder_2_byte_1 * 256 + encoder_2_byte_0

    End Sub

    ''' <summary>
    ''' Two-byte command 0, 53; no reply is read.
    ''' </summary>
    Private Sub btn_reset_encoders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset_encoders.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(53)
        com.Write(comando, 0, 1)

    End Sub

    ''' <summary>
    ''' Sends 0, 54 and enables the opposite button; the enable handler below sends 0, 55.
    ''' </summary>
    Private Sub btn_disable_regulator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disable_regulator.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(54)
        com.Write(comando, 0, 1)
        btn_enable_regulator.Enabled = True
        btn_disable_regulator.Enabled = False

    End Sub

    Private Sub btn_enable_regulator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_enable_regulator.Click
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(55)
        com.Write(comando, 0, 1)
        btn_enable_regulator.Enabled = False
        btn_disable_regulator.Enabled = True

    End Sub

    ''' <summary>
    ''' The reply byte divided by 10 gives a Double, so 123 shows as 12.3 and the range is 0 to
    ''' 25.5.
    ''' </summary>
    Private Sub btn_get_volts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_volts.Click
        Dim comando(0) As Char
        Dim v As Double
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(38)
        com.Write(comando, 0, 1)
        v = com.ReadByte() / 10
        lbl_get_volts.Text = v
    End Sub

    ''' <summary>
    ''' Same scaling as the voltage query, with command byte 39.
    ''' </summary>
    Private Sub btn_get_current_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_current_1.Click
        Dim comando(0) As Char
        Dim i As Double
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(39)
        com.Write(comando, 0, 1)
        i = com.ReadByte() / 10
        lbl_get_current_1.Text = i

    End Sub

    ''' <summary>
    ''' Same scaling, with command byte 40.
    ''' </summary>
    Private Sub btn_get_current_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_current_2.Click
        Dim comando(0) As Char
        Dim i As Double
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(40)
        com.Write(comando, 0, 1)
        i = com.ReadByte() / 10
        lbl_get_current_2.Text = i
    End Sub

    ''' <summary>
    ''' The byte is converted to a String on assignment, so a reply of 5 shows as "5".
    ''' </summary>
    Private Sub btn_get_version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_version.Click
        Dim comando(0) As Char
        Dim v As String
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(41)
        com.Write(comando, 0, 1)
        v = com.ReadByte()
        lbl_get_version.Text = v

    End Sub

    ''' <summary>
    ''' Command byte 42, one reply byte shown unscaled.
    ''' </summary>
    Private Sub btn_get_acceleration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_acceleration.Click
        Dim comando(0) As Char
        Dim a As String
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(42)
        com.Write(comando, 0, 1)
        a = com.ReadByte()
        lbl_get_acceleration.Text = a
    End Sub

    ''' <summary>
    ''' Command byte 43, one reply byte shown unscaled.
    ''' </summary>
    Private Sub btn_get_mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_mode.Click
        Dim comando(0) As Char
        Dim mode As String
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(43)
        com.Write(comando, 0, 1)
        mode = com.ReadByte()
        lbl_get_mode.Text = mode

    End Sub

    ''' <summary>
    ''' Command 44 replies with three bytes in the order volts, current 1, current 2. Each is
    ''' divided by 10 and written to the same labels the single queries use, so bytes 120, 15 and 7
    ''' show 12, 1.5 and 0.7.
    ''' </summary>
    Private Sub btn_get_vi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get_vi.Click
        Dim vb3, ib2, ib1 As Double
        Dim comando(0) As Char
        comando(0) = Chr(0)
        com.Write(comando, 0, 1)
        comando(0) = Chr(44)
        com.Write(comando, 0, 1)
        vb3 = com.ReadByte() / 10
        ib1 = com.ReadByte() / 10
        ib2 = com.ReadByte() / 10

        lbl_get_volts.Text = vb3
        lbl_get_current_1.Text = ib1
        lbl_get_current_2.Text = ib2


    End Sub


End Class
