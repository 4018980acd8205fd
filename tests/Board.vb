<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The board stand-in linked as a port in the current folder (COM18, the COM box's start value, unless
' port=NAME says otherwise), and a Form1.
Public Class Board
    Implements IDisposable

    Public ReadOnly Form As New Form1()
    ReadOnly stub As Process

    Public Sub New(ParamArray settings() As String)
        stub = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MD25Stub.exe") & """ " & String.Join(" ", settings)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Taken()
    End Sub

    ' A control of the form by its name, late bound.
    Default Public ReadOnly Property Item(name As String) As Object
        Get
            Return Form.Controls(name)
        End Get
    End Property

    Public Sub Click(name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Item(name), {EventArgs.Empty})
    End Sub

    ' A line of text that the stand-in sends on the port.
    Public Sub Type(line As String)
        stub.StandardInput.WriteLine(line)
        stub.StandardInput.Flush()
    End Sub

    ' The next line the stand-in printed: the command it took.
    Public Function Taken() As String
        Dim line = stub.StandardOutput.ReadLineAsync()
        Assert.True(line.Wait(10000), "the stand-in printed nothing")
        Return line.Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        stub.Kill()
        Form.Dispose()
    End Sub
End Class
