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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButtonru = New System.Windows.Forms.RadioButton()
        Me.RadioButtonit = New System.Windows.Forms.RadioButton()
        Me.RadioButtonfr = New System.Windows.Forms.RadioButton()
        Me.RadioButtones = New System.Windows.Forms.RadioButton()
        Me.RadioButtonpl = New System.Windows.Forms.RadioButton()
        Me.RadioButtonde = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 427)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Version:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 428)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "1.0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(112, 428)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(282, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "This software is Copyright VALVOLIA Sales && Services LTD 2011"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(92, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(308, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Please ensure that Battlefield 3 is Installed before using this tool."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(123, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 24)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Select Language:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonru)
        Me.GroupBox1.Controls.Add(Me.RadioButtonit)
        Me.GroupBox1.Controls.Add(Me.RadioButtonfr)
        Me.GroupBox1.Controls.Add(Me.RadioButtones)
        Me.GroupBox1.Controls.Add(Me.RadioButtonpl)
        Me.GroupBox1.Controls.Add(Me.RadioButtonde)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 184)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Language"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(115, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(313, 155)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "ACTIVATE LANGUAGE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButtonru
        '
        Me.RadioButtonru.AutoSize = True
        Me.RadioButtonru.Location = New System.Drawing.Point(13, 157)
        Me.RadioButtonru.Name = "RadioButtonru"
        Me.RadioButtonru.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonru.TabIndex = 6
        Me.RadioButtonru.TabStop = True
        Me.RadioButtonru.Text = "Russian (RU)"
        Me.RadioButtonru.UseVisualStyleBackColor = True
        '
        'RadioButtonit
        '
        Me.RadioButtonit.AutoSize = True
        Me.RadioButtonit.Location = New System.Drawing.Point(13, 88)
        Me.RadioButtonit.Name = "RadioButtonit"
        Me.RadioButtonit.Size = New System.Drawing.Size(72, 17)
        Me.RadioButtonit.TabIndex = 5
        Me.RadioButtonit.TabStop = True
        Me.RadioButtonit.Text = "Italian (IT)"
        Me.RadioButtonit.UseVisualStyleBackColor = True
        '
        'RadioButtonfr
        '
        Me.RadioButtonfr.AutoSize = True
        Me.RadioButtonfr.Location = New System.Drawing.Point(13, 42)
        Me.RadioButtonfr.Name = "RadioButtonfr"
        Me.RadioButtonfr.Size = New System.Drawing.Size(81, 17)
        Me.RadioButtonfr.TabIndex = 4
        Me.RadioButtonfr.TabStop = True
        Me.RadioButtonfr.Text = "French (FR)"
        Me.RadioButtonfr.UseVisualStyleBackColor = True
        '
        'RadioButtones
        '
        Me.RadioButtones.AutoSize = True
        Me.RadioButtones.Location = New System.Drawing.Point(13, 111)
        Me.RadioButtones.Name = "RadioButtones"
        Me.RadioButtones.Size = New System.Drawing.Size(86, 17)
        Me.RadioButtones.TabIndex = 3
        Me.RadioButtones.TabStop = True
        Me.RadioButtones.Text = "Spanish (ES)"
        Me.RadioButtones.UseVisualStyleBackColor = True
        '
        'RadioButtonpl
        '
        Me.RadioButtonpl.AutoSize = True
        Me.RadioButtonpl.Location = New System.Drawing.Point(13, 134)
        Me.RadioButtonpl.Name = "RadioButtonpl"
        Me.RadioButtonpl.Size = New System.Drawing.Size(75, 17)
        Me.RadioButtonpl.TabIndex = 2
        Me.RadioButtonpl.TabStop = True
        Me.RadioButtonpl.Text = "Polish (PL)"
        Me.RadioButtonpl.UseVisualStyleBackColor = True
        '
        'RadioButtonde
        '
        Me.RadioButtonde.AutoSize = True
        Me.RadioButtonde.Location = New System.Drawing.Point(13, 65)
        Me.RadioButtonde.Name = "RadioButtonde"
        Me.RadioButtonde.Size = New System.Drawing.Size(86, 17)
        Me.RadioButtonde.TabIndex = 1
        Me.RadioButtonde.TabStop = True
        Me.RadioButtonde.Text = "German (DE)"
        Me.RadioButtonde.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "ENGLISH (EN)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 388)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(434, 34)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(452, 16)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(664, 425)
        Me.WebBrowser1.TabIndex = 9
        Me.WebBrowser1.Url = New System.Uri("http://www.gameshop.example/products/Battlefield-3-LIMITED-EDITION-CD-Key-for-Origin-%252" & _
                "d-Scan.html", System.UriKind.Absolute)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(36, 338)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(358, 26)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Check for Program Updates"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Capture
        Me.PictureBox3.Location = New System.Drawing.Point(5, 447)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(434, 37)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bf3_limited
        Me.PictureBox2.Location = New System.Drawing.Point(4, 487)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(877, 89)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(430, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "VALVOLIA CD Keys Battlefield 3 Language Changer"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1121, 574)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VALVOLIA CD Keys - Change Battlefield 3 Language Tool"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonde As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonit As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonfr As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtones As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonpl As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonru As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
