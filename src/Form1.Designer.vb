<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Exp"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(58, 148)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Sin"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(149, 148)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Tan"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(103, 148)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Cos"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(195, 148)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 23)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "C"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(195, 178)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 23)
        Me.Button8.TabIndex = 11
        Me.Button8.Text = "D"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(149, 178)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 23)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "/"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(103, 178)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(40, 23)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = ")"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(58, 178)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(40, 23)
        Me.Button11.TabIndex = 8
        Me.Button11.Text = "("
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(12, 178)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(40, 23)
        Me.Button12.TabIndex = 7
        Me.Button12.Text = ","
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(195, 237)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(40, 23)
        Me.Button14.TabIndex = 23
        Me.Button14.Text = "F"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(149, 237)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(40, 23)
        Me.Button15.TabIndex = 22
        Me.Button15.Text = "-"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(103, 237)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(40, 23)
        Me.Button16.TabIndex = 21
        Me.Button16.Text = "6"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(58, 237)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 23)
        Me.Button17.TabIndex = 20
        Me.Button17.Text = "5"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(12, 237)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(40, 23)
        Me.Button18.TabIndex = 19
        Me.Button18.Text = "4"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(195, 207)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(40, 23)
        Me.Button20.TabIndex = 17
        Me.Button20.Text = "E"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(149, 207)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(40, 23)
        Me.Button21.TabIndex = 16
        Me.Button21.Text = "X"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(103, 207)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(40, 23)
        Me.Button22.TabIndex = 15
        Me.Button22.Text = "9"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(58, 207)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(40, 23)
        Me.Button23.TabIndex = 14
        Me.Button23.Text = "8"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(12, 207)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(40, 23)
        Me.Button24.TabIndex = 13
        Me.Button24.Text = "7"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(195, 296)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 23)
        Me.Button26.TabIndex = 35
        Me.Button26.Text = "pi"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(149, 296)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(40, 23)
        Me.Button27.TabIndex = 34
        Me.Button27.Text = "Enter"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(103, 296)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(40, 23)
        Me.Button28.TabIndex = 33
        Me.Button28.Text = "(-)"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(58, 296)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(40, 23)
        Me.Button29.TabIndex = 32
        Me.Button29.Text = "."
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(12, 296)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(40, 23)
        Me.Button30.TabIndex = 31
        Me.Button30.Text = "0"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(195, 266)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(40, 23)
        Me.Button32.TabIndex = 29
        Me.Button32.Text = "Ans"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(149, 266)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(40, 23)
        Me.Button33.TabIndex = 28
        Me.Button33.Text = "+"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(103, 266)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(40, 23)
        Me.Button34.TabIndex = 27
        Me.Button34.Text = "3"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(58, 266)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(40, 23)
        Me.Button35.TabIndex = 26
        Me.Button35.Text = "2"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(12, 266)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(40, 23)
        Me.Button36.TabIndex = 25
        Me.Button36.Text = "1"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(12, 87)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(40, 23)
        Me.Button42.TabIndex = 36
        Me.Button42.Text = "Clear"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(58, 87)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(40, 23)
        Me.Button41.TabIndex = 37
        Me.Button41.Text = "Dec"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(149, 87)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(40, 23)
        Me.Button39.TabIndex = 39
        Me.Button39.Text = "Bin"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(195, 87)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(40, 23)
        Me.Button38.TabIndex = 40
        Me.Button38.Text = "A"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(12, 117)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(40, 23)
        Me.Button31.TabIndex = 42
        Me.Button31.Text = "Sqr"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(58, 117)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(40, 23)
        Me.Button25.TabIndex = 43
        Me.Button25.Text = "Log"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(103, 117)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(40, 23)
        Me.Button19.TabIndex = 44
        Me.Button19.Text = "Oct"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(149, 117)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(40, 23)
        Me.Button13.TabIndex = 45
        Me.Button13.Text = "Atn"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(195, 117)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 23)
        Me.Button5.TabIndex = 46
        Me.Button5.Text = "B"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(103, 87)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(40, 23)
        Me.Button40.TabIndex = 38
        Me.Button40.Text = "Hex"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Lavender
        Me.TextBox1.Location = New System.Drawing.Point(12, 2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(222, 79)
        Me.TextBox1.TabIndex = 47
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(248, 327)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.Text = "Calculator 1.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents Button35 As Button
    Friend WithEvents Button36 As Button
    Friend WithEvents Button42 As Button
    Friend WithEvents Button41 As Button
    Friend WithEvents Button39 As Button
    Friend WithEvents Button38 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button40 As Button
    Friend WithEvents TextBox1 As TextBox
End Class
