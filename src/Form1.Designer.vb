Partial Class Form1

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tb1 = New System.Windows.Forms.TextBox()
        Me.tb2 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'tb1
        '
        Me.tb1.Location = New System.Drawing.Point(12, 12)
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(295, 20)
        '
        'tb2
        '
        Me.tb2.Location = New System.Drawing.Point(313, 12)
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(34, 20)
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(12, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(55, 30)
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(69, 45)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(55, 30)
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(126, 45)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(55, 30)
        Me.Button9.Text = "9"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(183, 45)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(55, 30)
        Me.Button11.Text = "+"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(240, 45)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(55, 30)
        Me.Button20.Text = "MC"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(297, 45)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(55, 30)
        Me.Button24.Text = "Round"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 80)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(55, 30)
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(69, 80)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(55, 30)
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(126, 80)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(55, 30)
        Me.Button6.Text = "6"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(183, 80)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(55, 30)
        Me.Button12.Text = "-"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(240, 80)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(55, 30)
        Me.Button21.Text = "MS"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(297, 80)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(55, 30)
        Me.Button25.Text = "Floor"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 115)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 30)
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(69, 115)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(55, 30)
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(126, 115)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(55, 30)
        Me.Button3.Text = "3"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(183, 115)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(55, 30)
        Me.Button13.Text = "*"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(240, 115)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(55, 30)
        Me.Button22.Text = "MR"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(297, 115)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(55, 30)
        Me.Button26.Text = "Ceil"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(12, 150)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(55, 30)
        Me.Button10.Text = "0"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(69, 150)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(55, 30)
        Me.Button16.Text = "."
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(126, 150)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(55, 30)
        Me.Button18.Text = "+/-"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(183, 150)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(55, 30)
        Me.Button14.Text = "/"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(240, 150)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(55, 30)
        Me.Button23.Text = "M+"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(297, 150)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(55, 30)
        Me.Button27.Text = "x^2"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(12, 185)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(55, 30)
        Me.Button15.Text = "Mod"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(69, 185)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(55, 30)
        Me.Button30.Text = "x^y"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(126, 185)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(55, 30)
        Me.Button17.Text = "="
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(183, 185)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(55, 30)
        Me.Button19.Text = "C"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(240, 185)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(55, 30)
        Me.Button31.Text = "Del"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(297, 185)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(55, 30)
        Me.Button28.Text = "Sqrt"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(12, 220)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(55, 30)
        Me.Button29.Text = "x^3"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(69, 220)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(55, 30)
        Me.Button32.Text = "cos"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(126, 220)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(55, 30)
        Me.Button33.Text = "log"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(183, 220)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(55, 30)
        Me.Button34.Text = "sin"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(240, 220)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(55, 30)
        Me.Button35.Text = "tan"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(297, 220)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(55, 30)
        Me.Button36.Text = "pi"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(365, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(150, 140)
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(365, 160)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 60)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(365, 230)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox1.Text = "Hide Agent"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(527, 265)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.tb1)
        Me.Name = "Form1"
        Me.Text = "QuadaTec"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents tb2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button

End Class
