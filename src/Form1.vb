' Scans COM1 to COM15 for a device that answers an "R" line with "R" or ">", and lists those ports
' in ComboBox1. Once the chosen port is opened, it polls the device every 200 ms for its X and Y
' bit states and shows each bit as a lamp image. PortSearch sets up the shared SerialPort1 and has
' to run while the port is closed, because it reassigns PortName. Button1 opens the port and
' starts Timer1, Button2 stops the timer and closes the port, and Button3 rescans. The enabled
' states of the buttons offer scanning and opening only while the port is closed, and closing only
' while it is open.
Imports System.IO.Ports
Public Class Form1
    ''' <summary>
    ''' With no responding port found, only Button3 (rescan) stays enabled.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PortSearch()
        If ComboBox1.Items.Count > 0 Then
            Button1.Enabled = True
            Button2.Enabled = False
            Button3.Enabled = True
            ComboBox1.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = True
            ComboBox1.Enabled = False
        End If
    End Sub
    Private Sub PortSearch()
        ' These settings stay on SerialPort1 after the scan, so Button1's later Open uses them and
        ' changes only PortName.
        If SerialPort1.IsOpen = False Then
            ComboBox1.Items.Clear()
            SerialPort1.BaudRate = 9600
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.RtsEnable = False
            SerialPort1.Handshake = IO.Ports.Handshake.XOnXOff
            SerialPort1.NewLine = vbCrLf
            SerialPort1.ReadTimeout = 500 'ミリ秒
            For i As Integer = 1 To 15
                SerialPort1.PortName = "COM" & CStr(i)
                Dim tmp As String
                Try
                    SerialPort1.Open()
                    SerialPort1.Write("R" & vbCrLf) ' mycomのリモートコマンドを読み出し
                    Threading.Thread.Sleep(100) 'RTSの反応待ち時間
                    tmp = SerialPort1.ReadLine 'アンサーバック読み込み
                    ' ReadLine strips the vbCrLf NewLine, so the reply must be exactly "R" or ">"
                    ' for the port to be listed.
                    If tmp = "R" Or tmp = ">" Then
                        ComboBox1.Items.Add("COM" & CStr(i))
                    End If
                    SerialPort1.ReadExisting()
                Catch ex As System.IO.IOException
                Catch ex As UnauthorizedAccessException
                    MessageBox.Show("「COM" & CStr(i) & "」ポートが他のソフトウェアで使用中の可能性があります。")
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                Finally
                    ' A port that does not answer is closed too, so the next PortName can be set.
                    SerialPort1.Close()
                End Try
            Next
            ' Preselecting the first found port gives ComboBox1.Text a real port name, which
            ' Button1 opens.
            If ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = 0
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show("すでにポートがオープンされています。")
            Exit Sub
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.Items.Count <= 0 Then
            MessageBox.Show("使用できるポートがありません。ドライバが入っていないか、ほかのソフトで使用中です。")
        Else
            If SerialPort1.IsOpen = False Then
                Try
                    ' ComboBox1.Text holds the selected scan result.
                    SerialPort1.PortName = ComboBox1.Text
                    SerialPort1.Open()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                Button1.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = False
                ComboBox1.Enabled = False
                Timer1.Interval = 200
                Timer1.Start()
            Else
                MessageBox.Show("すでにポートがオープンされています。")
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If SerialPort1.IsOpen = True Then
            Button1.Enabled = True
            Button2.Enabled = False
            Button3.Enabled = True
            ComboBox1.Enabled = True
            ' The timer stops before the port closes. Timer1_Tick also stops itself if it finds
            ' the port closed.
            Timer1.Stop()
            SerialPort1.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If SerialPort1.IsOpen = False Then
            Timer1.Stop()
            Exit Sub
        End If
        '接点入力の更新 Y0～Y5までチェックボックス(トグル)
        '############################################
        Dim ans As String

        '###################################
        ' (0(LSB) ～ 7(MSB)) == (0～7ビット目を出力)
        'GM4200 Command Ref Manual P.53参照
        '###################################

        Try
            ' The device echoes the command as the first line, and the reply comes on the second.
            SerialPort1.Write("X?" & vbCrLf)
            '一行目エコーバックのみは読み飛ばし
            ans = SerialPort1.ReadLine

            ans = SerialPort1.ReadLine '２行目のアンサーバック読み込み

            Dim bits As String
            ' A reply that does not start with a space is ignored, and the lamps keep their last
            ' state.
            If ans(0) = " " Then '空白なら２行目アンサーバックあり
                ' Skips three characters and takes the first space-separated token, read MSB
                ' first. For the token "00000101", i=0 reads bits(7)="1" (lit), i=1 reads
                ' bits(6)="0" (unlit), and i=2 reads bits(5)="1" (lit).
                bits = ans.Substring(3).Split(" ")(0)
                Dim tmpLBL As Label
                For i As Integer = 0 To 7
                    tmpLBL = TryCast(Controls("lbl_x0" & i), Label)
                    '前から数えるとMSB→LSB→ 7(0は7) ～ 0(0は7)なので"7 - i"
                    If bits(7 - i) = "1" Then 'Xアドレス
                        ' X lamps use image 2 for on and image 3 for off.
                        tmpLBL.ImageIndex = 2
                    Else
                        tmpLBL.ImageIndex = 3
                    End If
                Next
                ' Clears whatever is left of the reply, so the next ReadLine starts at the echo of
                ' "Y?".
                SerialPort1.ReadExisting()
            End If

            '#############################################

            SerialPort1.Write("Y?" & vbCrLf)
            ans = SerialPort1.ReadLine
            ans = SerialPort1.ReadLine

            If ans(0) = " " Then
                bits = ans.Substring(3).Split(" ")(0)
                Dim tmpCHK As CheckBox
                ' Only Y0 to Y5 are shown, from bits(7) down to bits(2). The two highest bits are
                ' not used.
                For i As Integer = 0 To 5
                    tmpCHK = TryCast(Controls("chk_y0" & i), CheckBox)
                    If bits(7 - i) = "1" Then 'Yアドレス
                        ' Y lamps use image 0 for on and image 1 for off, unlike the X lamps.
                        tmpCHK.ImageIndex = 0
                    Else
                        tmpCHK.ImageIndex = 1
                    End If
                Next
                ' Leaves the buffer empty for the next tick's "X?" exchange.
                SerialPort1.ReadExisting()
            End If
        Catch ex As TimeoutException
            ' A reply that does not come in time leaves the lamps as they are. What came of it is
            ' dropped, and the next tick asks again.
            SerialPort1.DiscardInBuffer()
        End Try

        '####################################################
    End Sub

    ''' <summary>
    ''' Rescans and sets the controls the same way as Form1_Load does.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        PortSearch()
        If ComboBox1.Items.Count > 0 Then
            Button1.Enabled = True
            Button2.Enabled = False
            Button3.Enabled = True
            ComboBox1.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = True
            ComboBox1.Enabled = False
        End If
    End Sub
End Class
