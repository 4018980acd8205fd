' A stand-in for the MD25 dual motor driver board, so that MD25 Board Test runs without one. It makes a
' pseudo-terminal, links it in the current folder under a port name, keeps the board's state, answers
' the board's serial commands from it and prints each command it takes. What comes in on its standard
' input is written to the port as it stands.
' Use: MD25Stub [port=COM18] [volts=N] [current1=N] [current2=N] [version=N] [encoder1=N] [encoder2=N]
Module MD25Stub
    Declare Function posix_openpt Lib "libc" (flags As Integer) As Integer
    Declare Function grantpt Lib "libc" (fd As Integer) As Integer
    Declare Function unlockpt Lib "libc" (fd As Integer) As Integer
    Declare Function ptsname Lib "libc" (fd As Integer) As IntPtr
    Declare Function open Lib "libc" (path As String, flags As Integer) As Integer
    Declare Function tcgetattr Lib "libc" (fd As Integer, termios() As Byte) As Integer
    Declare Sub cfmakeraw Lib "libc" (termios() As Byte)
    Declare Function tcsetattr Lib "libc" (fd As Integer, actions As Integer, termios() As Byte) As Integer
    Declare Function symlink Lib "libc" (target As String, link As String) As Integer
    Declare Function read Lib "libc" (fd As Integer, buffer() As Byte, count As IntPtr) As IntPtr
    Declare Function write Lib "libc" (fd As Integer, buffer() As Byte, count As IntPtr) As IntPtr

    Const O_RDWR_NOCTTY As Integer = &H102

    Dim master As Integer

    Sub Main(args() As String)
        Dim settings As New Dictionary(Of String, String) From {{"port", "COM18"}}
        For Each arg In args
            settings(arg.Split("="c)(0).ToLower()) = arg.Split("="c)(1)
        Next
        Dim number = Function(name As String) CInt(If(settings.ContainsKey(name), settings(name), "0"))
        Dim speed1 = 128, speed2 = 128, acceleration = 5, mode = 0, regulator = True, timeout = True
        Dim volts = number("volts"), current1 = number("current1"), current2 = number("current2")
        Dim version = number("version"), encoder1 = number("encoder1"), encoder2 = number("encoder2")

        master = posix_openpt(O_RDWR_NOCTTY)
        grantpt(master)
        unlockpt(master)
        Dim slavePath = Marshal.PtrToStringAnsi(ptsname(master))
        ' The slave side stays open here in raw mode, so the program's opening and closing the port
        ' never ends the pty and nothing is echoed back.
        Dim slave = open(slavePath, O_RDWR_NOCTTY)
        Dim termios(255) As Byte
        tcgetattr(slave, termios)
        cfmakeraw(termios)
        tcsetattr(slave, 0, termios)
        Dim port = settings("port")
        IO.File.Delete(port)
        symlink(slavePath, port)
        Console.WriteLine("{0} -> {1}", port, slavePath)

        Dim forward As New Threading.Thread(
            Sub()
                Dim input = Console.OpenStandardInput()
                Dim buffer(255) As Byte
                Dim count = input.Read(buffer, 0, buffer.Length)
                While count > 0
                    write(master, buffer, New IntPtr(count))
                    count = input.Read(buffer, 0, buffer.Length)
                End While
            End Sub)
        forward.IsBackground = True
        forward.Start()

        Do
            If NextByte() <> 0 Then Continue Do
            Dim command = NextByte()
            Dim taken = "00 " & command.ToString("X2")
            Select Case command
                Case &H21 : Send(speed1)
                Case &H22 : Send(speed2)
                Case &H23 : Send(Encoder(encoder1))
                Case &H24 : Send(Encoder(encoder2))
                Case &H25 : Send(Encoder(encoder1).Concat(Encoder(encoder2)).ToArray())
                Case &H26 : Send(volts)
                Case &H27 : Send(current1)
                Case &H28 : Send(current2)
                Case &H29 : Send(version)
                Case &H2A : Send(acceleration)
                Case &H2B : Send(mode)
                Case &H2C : Send(volts, current1, current2)
                Case &H31 : speed1 = Data(taken)
                Case &H32 : speed2 = Data(taken)
                Case &H33 : acceleration = Data(taken)
                Case &H34 : mode = Data(taken)
                Case &H35 : encoder1 = 0 : encoder2 = 0
                Case &H36 : regulator = False
                Case &H37 : regulator = True
                Case &H38 : timeout = False
                Case &H39 : timeout = True
            End Select
            Console.WriteLine(taken)
        Loop
    End Sub

    Function NextByte() As Integer
        Dim one(0) As Byte
        Do While read(master, one, New IntPtr(1)).ToInt32() <> 1
            Threading.Thread.Sleep(10)
        Loop
        Return one(0)
    End Function

    ' Reads a set command's data byte and adds it to the printed command.
    Function Data(ByRef taken As String) As Integer
        Dim value = NextByte()
        taken &= " " & value.ToString("X2")
        Return value
    End Function

    Function Encoder(count As Integer) As Integer()
        Return {(count >> 24) And 255, (count >> 16) And 255, (count >> 8) And 255, count And 255}
    End Function

    Sub Send(ParamArray values() As Integer)
        Dim bytes = values.Select(Function(v) CByte(v)).ToArray()
        write(master, bytes, New IntPtr(bytes.Length))
    End Sub
End Module
