<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button3.Location = New System.Drawing.Point(132, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Button3"
        Me.Button4.Location = New System.Drawing.Point(252, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Button4"
        Me.Button5.Location = New System.Drawing.Point(372, 12)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Button5"
        Me.Button6.Location = New System.Drawing.Point(492, 12)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 23)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Button6"
        Me.Button7.Location = New System.Drawing.Point(12, 42)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(110, 23)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "Button7"
        Me.Button8.Location = New System.Drawing.Point(132, 42)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(110, 23)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "Button8"
        Me.Button9.Location = New System.Drawing.Point(252, 42)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(110, 23)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = "Button9"
        Me.Button10.Location = New System.Drawing.Point(372, 42)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 23)
        Me.Button10.TabIndex = 8
        Me.Button10.Text = "Button10"
        Me.Button11.Location = New System.Drawing.Point(492, 42)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 23)
        Me.Button11.TabIndex = 9
        Me.Button11.Text = "Button11"
        Me.Button14.Location = New System.Drawing.Point(12, 72)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(110, 23)
        Me.Button14.TabIndex = 10
        Me.Button14.Text = "Button14"
        Me.Button17.Location = New System.Drawing.Point(132, 72)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(110, 23)
        Me.Button17.TabIndex = 11
        Me.Button17.Text = "Button17"
        Me.Button18.Location = New System.Drawing.Point(252, 72)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(110, 23)
        Me.Button18.TabIndex = 12
        Me.Button18.Text = "Button18"
        Me.Button20.Location = New System.Drawing.Point(372, 72)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(110, 23)
        Me.Button20.TabIndex = 13
        Me.Button20.Text = "Button20"
        Me.Button21.Location = New System.Drawing.Point(492, 72)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(110, 23)
        Me.Button21.TabIndex = 14
        Me.Button21.Text = "Button21"
        Me.Button34.Location = New System.Drawing.Point(12, 102)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(110, 23)
        Me.Button34.TabIndex = 15
        Me.Button34.Text = "Button34"
        Me.Button41.Location = New System.Drawing.Point(132, 102)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(110, 23)
        Me.Button41.TabIndex = 16
        Me.Button41.Text = "Button41"
        Me.Button46.Location = New System.Drawing.Point(252, 102)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(110, 23)
        Me.Button46.TabIndex = 17
        Me.Button46.Text = "Button46"
        Me.Button47.Location = New System.Drawing.Point(372, 102)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(110, 23)
        Me.Button47.TabIndex = 18
        Me.Button47.Text = "Button47"
        Me.Button48.Location = New System.Drawing.Point(492, 102)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(110, 23)
        Me.Button48.TabIndex = 19
        Me.Button48.Text = "Button48"
        Me.Button49.Location = New System.Drawing.Point(12, 132)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(110, 23)
        Me.Button49.TabIndex = 20
        Me.Button49.Text = "Button49"
        Me.Button50.Location = New System.Drawing.Point(132, 132)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(110, 23)
        Me.Button50.TabIndex = 21
        Me.Button50.Text = "Button50"
        Me.Button51.Location = New System.Drawing.Point(252, 132)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(110, 23)
        Me.Button51.TabIndex = 22
        Me.Button51.Text = "Button51"
        Me.Button23.Location = New System.Drawing.Point(372, 132)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(110, 23)
        Me.Button23.TabIndex = 23
        Me.Button23.Text = "Button23"
        Me.Button24.Location = New System.Drawing.Point(492, 132)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(110, 23)
        Me.Button24.TabIndex = 24
        Me.Button24.Text = "Button24"
        Me.Button25.Location = New System.Drawing.Point(12, 162)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(110, 23)
        Me.Button25.TabIndex = 25
        Me.Button25.Text = "Button25"
        Me.Button26.Location = New System.Drawing.Point(132, 162)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(110, 23)
        Me.Button26.TabIndex = 26
        Me.Button26.Text = "Button26"
        Me.Button27.Location = New System.Drawing.Point(252, 162)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(110, 23)
        Me.Button27.TabIndex = 27
        Me.Button27.Text = "Button27"
        Me.Button28.Location = New System.Drawing.Point(372, 162)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(110, 23)
        Me.Button28.TabIndex = 28
        Me.Button28.Text = "Button28"
        Me.Button29.Location = New System.Drawing.Point(492, 162)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(110, 23)
        Me.Button29.TabIndex = 29
        Me.Button29.Text = "Button29"
        Me.Button30.Location = New System.Drawing.Point(12, 192)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(110, 23)
        Me.Button30.TabIndex = 30
        Me.Button30.Text = "Button30"
        Me.Button31.Location = New System.Drawing.Point(132, 192)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(110, 23)
        Me.Button31.TabIndex = 31
        Me.Button31.Text = "Button31"
        Me.Button32.Location = New System.Drawing.Point(252, 192)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(110, 23)
        Me.Button32.TabIndex = 32
        Me.Button32.Text = "Button32"
        Me.Label1.Location = New System.Drawing.Point(372, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Label1"
        Me.Label2.Location = New System.Drawing.Point(492, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Label2"
        Me.Label3.Location = New System.Drawing.Point(12, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Label3"
        Me.Label5.Location = New System.Drawing.Point(132, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 23)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Label5"
        Me.Label7.Location = New System.Drawing.Point(252, 222)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 23)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Label7"
        Me.Label8.Location = New System.Drawing.Point(372, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 23)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Label8"
        Me.Label9.Location = New System.Drawing.Point(492, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 23)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Label9"
        Me.Label10.Location = New System.Drawing.Point(12, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 23)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Label10"
        Me.Label21.Location = New System.Drawing.Point(132, 252)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 23)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Label21"
        Me.Label22.Location = New System.Drawing.Point(252, 252)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 23)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Label22"
        Me.RadioButton1.Location = New System.Drawing.Point(372, 252)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(110, 23)
        Me.RadioButton1.TabIndex = 43
        Me.RadioButton1.Text = "RadioButton1"
        Me.TextBox6.Location = New System.Drawing.Point(492, 252)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 23)
        Me.TextBox6.TabIndex = 44
        Me.TextBox6.Text = "TextBox6"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 291)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button49)
        Me.Controls.Add(Me.Button50)
        Me.Controls.Add(Me.Button51)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.TextBox6)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents Button41 As Button
    Friend WithEvents Button46 As Button
    Friend WithEvents Button47 As Button
    Friend WithEvents Button48 As Button
    Friend WithEvents Button49 As Button
    Friend WithEvents Button50 As Button
    Friend WithEvents Button51 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents TextBox6 As TextBox
End Class
