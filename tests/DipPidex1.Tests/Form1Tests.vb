Imports DipPid_ex1

Public Class Form1Tests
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
End Class
