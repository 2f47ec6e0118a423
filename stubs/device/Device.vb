' Stand-in for the serial I/O unit that Form1 monitors (no real unit here). It reads command lines
' on standard input and writes each reply on standard output in one write, echo line first and the
' ">" prompt last. Its arguments are the 8 input bits and the 8 output bits, MSB first (X07..X00,
' Y07..Y00), all 0 where left out.
Module Device
    Sub Main(args As String())
        Dim x As String = If(args.Length > 0, args(0), "00000000")
        Dim y As String = If(args.Length > 1, args(1), "00000000")
        Dim command As String = Console.ReadLine()
        Do While command IsNot Nothing
            Select Case command.Trim()
                Case "R"
                    Console.Out.Write("R" & vbCrLf & ">")
                Case "X?"
                    Console.Out.Write("X?" & vbCrLf & " X=" & x & vbCrLf & ">")
                Case "Y?"
                    Console.Out.Write("Y?" & vbCrLf & " Y=" & y & vbCrLf & ">")
            End Select
            command = Console.ReadLine()
        Loop
    End Sub
End Module
