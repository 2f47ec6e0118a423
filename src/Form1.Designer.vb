<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.chk_y00 = New System.Windows.Forms.CheckBox()
        Me.chk_y01 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk_y02 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_y03 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chk_y04 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chk_y05 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_X00 = New System.Windows.Forms.Label()
        Me.lbl_X01 = New System.Windows.Forms.Label()
        Me.lbl_X02 = New System.Windows.Forms.Label()
        Me.lbl_X03 = New System.Windows.Forms.Label()
        Me.lbl_X04 = New System.Windows.Forms.Label()
        Me.lbl_X05 = New System.Windows.Forms.Label()
        Me.lbl_X06 = New System.Windows.Forms.Label()
        Me.lbl_X07 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(109, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(28, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "監視開始"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(155, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "監視停止"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "使用ポート番号"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "lamp_on.png")
        Me.ImageList1.Images.SetKeyName(1, "lamp_off.png")
        Me.ImageList1.Images.SetKeyName(2, "on.png")
        Me.ImageList1.Images.SetKeyName(3, "off.png")
        '
        'chk_y00
        '
        Me.chk_y00.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y00.ImageIndex = 1
        Me.chk_y00.ImageList = Me.ImageList1
        Me.chk_y00.Location = New System.Drawing.Point(25, 211)
        Me.chk_y00.Name = "chk_y00"
        Me.chk_y00.Size = New System.Drawing.Size(73, 70)
        Me.chk_y00.TabIndex = 4
        Me.chk_y00.UseVisualStyleBackColor = True
        '
        'chk_y01
        '
        Me.chk_y01.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y01.ImageIndex = 1
        Me.chk_y01.ImageList = Me.ImageList1
        Me.chk_y01.Location = New System.Drawing.Point(110, 211)
        Me.chk_y01.Name = "chk_y01"
        Me.chk_y01.Size = New System.Drawing.Size(73, 70)
        Me.chk_y01.TabIndex = 5
        Me.chk_y01.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(134, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Y01"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(50, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Y00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(213, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Y02"
        '
        'chk_y02
        '
        Me.chk_y02.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y02.ImageIndex = 1
        Me.chk_y02.ImageList = Me.ImageList1
        Me.chk_y02.Location = New System.Drawing.Point(189, 211)
        Me.chk_y02.Name = "chk_y02"
        Me.chk_y02.Size = New System.Drawing.Size(73, 70)
        Me.chk_y02.TabIndex = 8
        Me.chk_y02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(292, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Y03"
        '
        'chk_y03
        '
        Me.chk_y03.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y03.ImageIndex = 1
        Me.chk_y03.ImageList = Me.ImageList1
        Me.chk_y03.Location = New System.Drawing.Point(268, 211)
        Me.chk_y03.Name = "chk_y03"
        Me.chk_y03.Size = New System.Drawing.Size(73, 70)
        Me.chk_y03.TabIndex = 10
        Me.chk_y03.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(371, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Y04"
        '
        'chk_y04
        '
        Me.chk_y04.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y04.ImageIndex = 1
        Me.chk_y04.ImageList = Me.ImageList1
        Me.chk_y04.Location = New System.Drawing.Point(347, 211)
        Me.chk_y04.Name = "chk_y04"
        Me.chk_y04.Size = New System.Drawing.Size(73, 70)
        Me.chk_y04.TabIndex = 12
        Me.chk_y04.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(450, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Y05"
        '
        'chk_y05
        '
        Me.chk_y05.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_y05.ImageIndex = 1
        Me.chk_y05.ImageList = Me.ImageList1
        Me.chk_y05.Location = New System.Drawing.Point(426, 211)
        Me.chk_y05.Name = "chk_y05"
        Me.chk_y05.Size = New System.Drawing.Size(73, 70)
        Me.chk_y05.TabIndex = 14
        Me.chk_y05.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(443, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "X05"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(364, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "X04"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(285, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "X03"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(206, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "X02"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(43, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "X00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(127, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "X01"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(609, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 12)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "X07"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(525, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 12)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "X06"
        '
        'lbl_X00
        '
        Me.lbl_X00.ImageIndex = 3
        Me.lbl_X00.ImageList = Me.ImageList1
        Me.lbl_X00.Location = New System.Drawing.Point(26, 96)
        Me.lbl_X00.Name = "lbl_X00"
        Me.lbl_X00.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X00.TabIndex = 24
        '
        'lbl_X01
        '
        Me.lbl_X01.ImageIndex = 3
        Me.lbl_X01.ImageList = Me.ImageList1
        Me.lbl_X01.Location = New System.Drawing.Point(105, 96)
        Me.lbl_X01.Name = "lbl_X01"
        Me.lbl_X01.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X01.TabIndex = 25
        '
        'lbl_X02
        '
        Me.lbl_X02.ImageIndex = 3
        Me.lbl_X02.ImageList = Me.ImageList1
        Me.lbl_X02.Location = New System.Drawing.Point(187, 96)
        Me.lbl_X02.Name = "lbl_X02"
        Me.lbl_X02.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X02.TabIndex = 26
        '
        'lbl_X03
        '
        Me.lbl_X03.ImageIndex = 3
        Me.lbl_X03.ImageList = Me.ImageList1
        Me.lbl_X03.Location = New System.Drawing.Point(268, 96)
        Me.lbl_X03.Name = "lbl_X03"
        Me.lbl_X03.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X03.TabIndex = 27
        '
        'lbl_X04
        '
        Me.lbl_X04.ImageIndex = 3
        Me.lbl_X04.ImageList = Me.ImageList1
        Me.lbl_X04.Location = New System.Drawing.Point(352, 96)
        Me.lbl_X04.Name = "lbl_X04"
        Me.lbl_X04.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X04.TabIndex = 28
        '
        'lbl_X05
        '
        Me.lbl_X05.ImageIndex = 3
        Me.lbl_X05.ImageList = Me.ImageList1
        Me.lbl_X05.Location = New System.Drawing.Point(431, 96)
        Me.lbl_X05.Name = "lbl_X05"
        Me.lbl_X05.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X05.TabIndex = 29
        '
        'lbl_X06
        '
        Me.lbl_X06.ImageIndex = 3
        Me.lbl_X06.ImageList = Me.ImageList1
        Me.lbl_X06.Location = New System.Drawing.Point(505, 96)
        Me.lbl_X06.Name = "lbl_X06"
        Me.lbl_X06.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X06.TabIndex = 30
        '
        'lbl_X07
        '
        Me.lbl_X07.ImageIndex = 3
        Me.lbl_X07.ImageList = Me.ImageList1
        Me.lbl_X07.Location = New System.Drawing.Point(584, 96)
        Me.lbl_X07.Name = "lbl_X07"
        Me.lbl_X07.Size = New System.Drawing.Size(68, 81)
        Me.lbl_X07.TabIndex = 31
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(236, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "ポートサーチ"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 323)
        Me.Controls.Add(Me.lbl_X07)
        Me.Controls.Add(Me.lbl_X06)
        Me.Controls.Add(Me.lbl_X05)
        Me.Controls.Add(Me.lbl_X04)
        Me.Controls.Add(Me.lbl_X03)
        Me.Controls.Add(Me.lbl_X02)
        Me.Controls.Add(Me.lbl_X01)
        Me.Controls.Add(Me.lbl_X00)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chk_y05)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chk_y04)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chk_y03)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chk_y02)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chk_y01)
        Me.Controls.Add(Me.chk_y00)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "Form1"
        Me.Text = "DipPic_Ex1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents chk_y00 As CheckBox
    Friend WithEvents chk_y01 As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents chk_y02 As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents chk_y03 As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents chk_y04 As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents chk_y05 As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents lbl_X00 As Label
    Friend WithEvents lbl_X01 As Label
    Friend WithEvents lbl_X02 As Label
    Friend WithEvents lbl_X03 As Label
    Friend WithEvents lbl_X04 As Label
    Friend WithEvents lbl_X05 As Label
    Friend WithEvents lbl_X06 As Label
    Friend WithEvents lbl_X07 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button3 As Button
End Class
