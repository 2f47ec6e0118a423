Imports DipPid_ex1

' One class, so the tests run one at a time: they share the COM names in the working folder.
Public Class Form1Tests
    ''' <summary>
    ''' Polls the condition every 20 ms for up to 10 seconds, pumping the message queue so Form1's
    ''' timer and port handlers can run on this thread; on timeout it returns quietly and the
    ''' assertions that follow report the failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Closes each message box that shows while it runs.
    Private Shared Function MessageCloser() As Timer
        ' Every 100 ms, closes each open form other than Form1, so a run that would otherwise wait
        ' on a dialog keeps going.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each message In Application.OpenForms.OfType(Of Form)().Where(Function(f) TypeOf f IsNot Form1).ToList()
                                        message.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    <Fact>
    Public Sub StartWithNoUnitListsNoPortAndLeavesOnlyPortSearchEnabled()
        Using form As New Form1()
            form.Show()
            Assert.Equal(0, form.ComboBox1.Items.Count)
            Assert.False(form.Button1.Enabled)
            Assert.False(form.ComboBox1.Enabled)
            Assert.False(form.Button2.Enabled)
            Assert.True(form.Button3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ScanListsEveryUnitInOrderAndSelectsTheFirst()
        ' COM3 gets a unit that never answers, so only the two answering units are expected in the
        ' list, in port order.
        Using unit2 As New Unit("COM2"), silent3 As New Unit("COM3", answers:=False), unit5 As New Unit("COM5"),
              closer As Timer = MessageCloser(), form As New Form1()
            form.Show()
            Assert.Equal({"COM2", "COM5"}, form.ComboBox1.Items.Cast(Of String)())
            ' Scanning must leave the port closed until Start is pressed.
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal(0, form.ComboBox1.SelectedIndex)
            Assert.True(form.Button1.Enabled)
            Assert.False(form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MonitoringShowsTheUnitsBitsAsLamps()
        Using unit As New Unit("COM3", "10000101", "00100010"), form As New Form1()
            form.Show()
            form.Button1.PerformClick()
            Assert.True(form.SerialPort1.IsOpen)
            Assert.False(form.Button1.Enabled)
            Assert.False(form.Button3.Enabled)
            Assert.False(form.ComboBox1.Enabled)
            Assert.True(form.Button2.Enabled)
            ' Waits until a poll has updated the lamps before reading them.
            WaitFor(Function() form.lbl_X07.ImageIndex = 2 AndAlso form.chk_y05.ImageIndex = 0)
            ' The X argument "10000101" is MSB first, so X00, X02 and X07 are 1 and show index 2,
            ' while the 0 bits show index 3.
            Assert.Equal({2, 3, 2, 3, 3, 3, 3, 2}, {form.lbl_X00.ImageIndex, form.lbl_X01.ImageIndex,
                form.lbl_X02.ImageIndex, form.lbl_X03.ImageIndex, form.lbl_X04.ImageIndex,
                form.lbl_X05.ImageIndex, form.lbl_X06.ImageIndex, form.lbl_X07.ImageIndex})
            ' The Y argument "00100010" sets only Y01 and Y05, which show index 0, while the 0
            ' bits show index 1.
            Assert.Equal({1, 0, 1, 1, 1, 0}, {form.chk_y00.ImageIndex, form.chk_y01.ImageIndex,
                form.chk_y02.ImageIndex, form.chk_y03.ImageIndex, form.chk_y04.ImageIndex,
                form.chk_y05.ImageIndex})
            ' Stops monitoring while the unit still exists, before End Using disposes it.
            form.Button2.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub StartAndPollingOutliveAUnitThatIsGoneOrSilent()
        Using closer As Timer = MessageCloser(), form As New Form1()
            ' The unit lives only while the window opens, so COM3 is listed but gone by the time
            ' Start is pressed.
            Using unit As New Unit("COM3")
                form.Show()
            End Using
            ' Starting on the vanished port must fail without opening it and leave Start
            ' available.
            form.Button1.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.True(form.Button1.Enabled)
            Assert.False(form.Button2.Enabled)
            ' The unit reads commands but never replies, so two seconds of polling get no answers
            ' and the timer must still be running.
            Using silent As New Unit("COM3", answers:=False)
                form.Button1.PerformClick()
                Dim polled As Date = Date.Now.AddSeconds(2)
                WaitFor(Function() Date.Now > polled)
                Assert.True(form.Timer1.Enabled)
                form.Button2.PerformClick()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StopClosesThePortAndEnablesStartAgain()
        Using unit As New Unit("COM3", "00000001"), form As New Form1()
            form.Show()
            form.Button1.PerformClick()
            ' Waits for the first poll to land so that Stop interrupts an active session.
            WaitFor(Function() form.lbl_X00.ImageIndex = 2)
            form.Button2.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.False(form.Timer1.Enabled)
            Assert.True(form.Button1.Enabled)
            Assert.True(form.Button3.Enabled)
            Assert.True(form.ComboBox1.Enabled)
            Assert.False(form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PortSearchListsAUnitStartedAfterTheWindowOpened()
        Using form As New Form1()
            form.Show()
            ' The unit appears only after the window opened, so just a new port search can find
            ' it.
            Using unit As New Unit("COM4")
                form.Button3.PerformClick()
                Assert.Equal({"COM4"}, form.ComboBox1.Items.Cast(Of String)())
                Assert.True(form.Button1.Enabled)
            End Using
        End Using
    End Sub
End Class
