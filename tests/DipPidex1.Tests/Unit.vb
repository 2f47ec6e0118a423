Imports System.Diagnostics
Imports System.IO

' Starts the stand-in unit (stubs/device) behind a pseudo-terminal linked as a COM name in the
' working folder, where Form1 opens its ports, and stops it on Dispose.
Public Class Unit
    Implements IDisposable

    Private ReadOnly portName As String
    Private ReadOnly socat As Process

    Public Sub New(portName As String, Optional x As String = "00000000", Optional y As String = "00000000")
        Me.portName = portName
        Dim device As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Device.exe")
        socat = Process.Start("socat", "pty,link=" & portName & ",raw,echo=0 EXEC:""mono " & device & " " & x & " " & y & """")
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
