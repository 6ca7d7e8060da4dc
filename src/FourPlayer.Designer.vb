<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FourPlayer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FourPlayer))
        Me.lblSpieler1 = New System.Windows.Forms.Label()
        Me.lblSpieler2 = New System.Windows.Forms.Label()
        Me.cmdStart = New GreenButton.ButtonGreen()
        Me.cmdZurueck = New GreenButton.ButtonGreen()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSpieler1
        '
        Me.lblSpieler1.AutoSize = True
        Me.lblSpieler1.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblSpieler1.Location = New System.Drawing.Point(124, 22)
        Me.lblSpieler1.Name = "lblSpieler1"
        Me.lblSpieler1.Size = New System.Drawing.Size(79, 16)
        Me.lblSpieler1.TabIndex = 25
        Me.lblSpieler1.Text = "Spieler 1"
        '
        'lblSpieler2
        '
        Me.lblSpieler2.AutoSize = True
        Me.lblSpieler2.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblSpieler2.Location = New System.Drawing.Point(222, 22)
        Me.lblSpieler2.Name = "lblSpieler2"
        Me.lblSpieler2.Size = New System.Drawing.Size(79, 16)
        Me.lblSpieler2.TabIndex = 24
        Me.lblSpieler2.Text = "Spieler 2"
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.Color.Transparent
        Me.cmdStart.BackgroundImage = CType(resources.GetObject("cmdStart.BackgroundImage"), System.Drawing.Image)
        Me.cmdStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdStart.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdStart.FlatAppearance.BorderSize = 0
        Me.cmdStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStart.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(370, 133)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(122, 40)
        Me.cmdStart.TabIndex = 20
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'cmdZurueck
        '
        Me.cmdZurueck.BackColor = System.Drawing.Color.Transparent
        Me.cmdZurueck.BackgroundImage = CType(resources.GetObject("cmdZurueck.BackgroundImage"), System.Drawing.Image)
        Me.cmdZurueck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdZurueck.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdZurueck.FlatAppearance.BorderSize = 0
        Me.cmdZurueck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdZurueck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdZurueck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdZurueck.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZurueck.Location = New System.Drawing.Point(12, 133)
        Me.cmdZurueck.Name = "cmdZurueck"
        Me.cmdZurueck.Size = New System.Drawing.Size(122, 40)
        Me.cmdZurueck.TabIndex = 21
        Me.cmdZurueck.Text = "Zurück"
        Me.cmdZurueck.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label1.Location = New System.Drawing.Point(317, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 16)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Spieler 3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label2.Location = New System.Drawing.Point(413, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Spieler 4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.Location = New System.Drawing.Point(317, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 17)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Blau"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label4.Location = New System.Drawing.Point(124, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Grün"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label5.Location = New System.Drawing.Point(222, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 17)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Rot"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(413, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 17)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Gelb"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label7.Location = New System.Drawing.Point(12, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 16)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Name:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label8.Location = New System.Drawing.Point(12, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Farbe:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label9.Location = New System.Drawing.Point(12, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 16)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Steuerung:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label10.Location = New System.Drawing.Point(124, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 17)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Pfeil"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label11.Location = New System.Drawing.Point(222, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "WASD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label12.Location = New System.Drawing.Point(317, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 17)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "ZGHJ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label13.Location = New System.Drawing.Point(413, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 17)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Num 8456"
        '
        'FourPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(513, 185)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSpieler1)
        Me.Controls.Add(Me.lblSpieler2)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdZurueck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FourPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - 4 Player"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSpieler1 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler2 As System.Windows.Forms.Label
    Friend WithEvents cmdStart As GreenButton.ButtonGreen
    Friend WithEvents cmdZurueck As GreenButton.ButtonGreen
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
