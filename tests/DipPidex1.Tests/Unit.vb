Imports System.Diagnostics
Imports System.IO

' Starts the stand-in unit (stubs/device) behind a pseudo-terminal linked as a COM name in the
' working folder, where Form1 opens its ports, and stops it on Dispose. A unit that does not answer
' only reads what it gets.
Public Class Unit
    Implements IDisposable

    Private ReadOnly portName As String
    Private ReadOnly socat As Process

    Public Sub New(portName As String, Optional x As String = "00000000", Optional y As String = "00000000",
                   Optional answers As Boolean = True)
        Me.portName = portName
        Dim device As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Device.exe")
        Dim peer As String = If(answers, "EXEC:""mono " & device & " " & x & " " & y & """", "SYSTEM:""cat >/dev/null""")
        socat = Process.Start("socat", "pty,link=" & portName & ",raw,echo=0 " & peer)
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until File.Exists(portName) OrElse Date.Now > deadline
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
        File.Delete(portName)
    End Sub
End Class
