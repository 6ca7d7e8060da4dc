<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DualPlayer
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DualPlayer))
        Me.lblTextName = New System.Windows.Forms.Label()
        Me.numspeed = New System.Windows.Forms.NumericUpDown()
        Me.cmdZurueck = New GreenButton.ButtonGreen()
        Me.lstfarbe2 = New System.Windows.Forms.ComboBox()
        Me.lstfarbe1 = New System.Windows.Forms.ComboBox()
        Me.cmdStart = New GreenButton.ButtonGreen()
        Me.lblTextFarbe1 = New System.Windows.Forms.Label()
        Me.lblTextSpeed = New System.Windows.Forms.Label()
        Me.txtSpieler1 = New System.Windows.Forms.TextBox()
        Me.txtSpieler2 = New System.Windows.Forms.TextBox()
        Me.lblSpieler2 = New System.Windows.Forms.Label()
        Me.lblSpieler1 = New System.Windows.Forms.Label()
        CType(Me.numspeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTextName
        '
        Me.lblTextName.AutoSize = True
        Me.lblTextName.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblTextName.Location = New System.Drawing.Point(31, 59)
        Me.lblTextName.Name = "lblTextName"
        Me.lblTextName.Size = New System.Drawing.Size(52, 16)
        Me.lblTextName.TabIndex = 0
        Me.lblTextName.Text = "Name:"
        '
        'numspeed
        '
        Me.numspeed.BackColor = System.Drawing.Color.Lime
        Me.numspeed.Location = New System.Drawing.Point(116, 157)
        Me.numspeed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numspeed.Name = "numspeed"
        Me.numspeed.Size = New System.Drawing.Size(52, 20)
        Me.numspeed.TabIndex = 4
        Me.numspeed.Value = New Decimal(New Integer() {95, 0, 0, 0})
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
        Me.cmdZurueck.Location = New System.Drawing.Point(28, 207)
        Me.cmdZurueck.Name = "cmdZurueck"
        Me.cmdZurueck.Size = New System.Drawing.Size(122, 40)
        Me.cmdZurueck.TabIndex = 6
        Me.cmdZurueck.Text = "Zurück"
        Me.cmdZurueck.UseVisualStyleBackColor = False
        '
        'lstfarbe2
        '
        Me.lstfarbe2.BackColor = System.Drawing.Color.Lime
        Me.lstfarbe2.FormattingEnabled = True
        Me.lstfarbe2.Items.AddRange(New Object() {"Rot", "Grün", "Blau", "Gelb", "Pink", "Lila", "Weiss"})
        Me.lstfarbe2.Location = New System.Drawing.Point(251, 107)
        Me.lstfarbe2.Name = "lstfarbe2"
        Me.lstfarbe2.Size = New System.Drawing.Size(100, 21)
        Me.lstfarbe2.TabIndex = 3
        Me.lstfarbe2.Tag = ""
        Me.lstfarbe2.Text = "Rot"
        '
        'lstfarbe1
        '
        Me.lstfarbe1.BackColor = System.Drawing.Color.Lime
        Me.lstfarbe1.FormattingEnabled = True
        Me.lstfarbe1.Items.AddRange(New Object() {"Rot", "Grün", "Blau", "Gelb", "Pink", "Lila", "Weiss"})
        Me.lstfarbe1.Location = New System.Drawing.Point(116, 107)
        Me.lstfarbe1.Name = "lstfarbe1"
        Me.lstfarbe1.Size = New System.Drawing.Size(100, 21)
        Me.lstfarbe1.TabIndex = 2
        Me.lstfarbe1.Text = "Grün"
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
        Me.cmdStart.Location = New System.Drawing.Point(234, 208)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(122, 40)
        Me.cmdStart.TabIndex = 5
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'lblTextFarbe1
        '
        Me.lblTextFarbe1.AutoSize = True
        Me.lblTextFarbe1.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblTextFarbe1.Location = New System.Drawing.Point(31, 107)
        Me.lblTextFarbe1.Name = "lblTextFarbe1"
        Me.lblTextFarbe1.Size = New System.Drawing.Size(60, 16)
        Me.lblTextFarbe1.TabIndex = 7
        Me.lblTextFarbe1.Text = "Farbe:"
        '
        'lblTextSpeed
        '
        Me.lblTextSpeed.AutoSize = True
        Me.lblTextSpeed.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblTextSpeed.Location = New System.Drawing.Point(31, 157)
        Me.lblTextSpeed.Name = "lblTextSpeed"
        Me.lblTextSpeed.Size = New System.Drawing.Size(56, 16)
        Me.lblTextSpeed.TabIndex = 9
        Me.lblTextSpeed.Text = "Speed:"
        '
        'txtSpieler1
        '
        Me.txtSpieler1.BackColor = System.Drawing.Color.Lime
        Me.txtSpieler1.Location = New System.Drawing.Point(116, 59)
        Me.txtSpieler1.MaxLength = 15
        Me.txtSpieler1.Name = "txtSpieler1"
        Me.txtSpieler1.Size = New System.Drawing.Size(100, 20)
        Me.txtSpieler1.TabIndex = 0
        Me.txtSpieler1.Text = "Spieler 1"
        '
        'txtSpieler2
        '
        Me.txtSpieler2.BackColor = System.Drawing.Color.Lime
        Me.txtSpieler2.Location = New System.Drawing.Point(251, 59)
        Me.txtSpieler2.MaxLength = 15
        Me.txtSpieler2.Name = "txtSpieler2"
        Me.txtSpieler2.Size = New System.Drawing.Size(100, 20)
        Me.txtSpieler2.TabIndex = 1
        Me.txtSpieler2.Tag = ""
        Me.txtSpieler2.Text = "Spieler 2"
        '
        'lblSpieler2
        '
        Me.lblSpieler2.AutoSize = True
        Me.lblSpieler2.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblSpieler2.Location = New System.Drawing.Point(248, 9)
        Me.lblSpieler2.Name = "lblSpieler2"
        Me.lblSpieler2.Size = New System.Drawing.Size(79, 16)
        Me.lblSpieler2.TabIndex = 12
        Me.lblSpieler2.Text = "Spieler 2"
        '
        'lblSpieler1
        '
        Me.lblSpieler1.AutoSize = True
        Me.lblSpieler1.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblSpieler1.Location = New System.Drawing.Point(113, 9)
        Me.lblSpieler1.Name = "lblSpieler1"
        Me.lblSpieler1.Size = New System.Drawing.Size(79, 16)
        Me.lblSpieler1.TabIndex = 13
        Me.lblSpieler1.Text = "Spieler 1"
        '
        'DualPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(384, 259)
        Me.Controls.Add(Me.lblSpieler1)
        Me.Controls.Add(Me.lblSpieler2)
        Me.Controls.Add(Me.txtSpieler2)
        Me.Controls.Add(Me.txtSpieler1)
        Me.Controls.Add(Me.lblTextSpeed)
        Me.Controls.Add(Me.lblTextFarbe1)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.lstfarbe1)
        Me.Controls.Add(Me.lstfarbe2)
        Me.Controls.Add(Me.cmdZurueck)
        Me.Controls.Add(Me.numspeed)
        Me.Controls.Add(Me.lblTextName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DualPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - 2 Player"
        CType(Me.numspeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTextName As System.Windows.Forms.Label
    Friend WithEvents numspeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdZurueck As GreenButton.ButtonGreen
    Friend WithEvents lstfarbe2 As System.Windows.Forms.ComboBox
    Friend WithEvents lstfarbe1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdStart As GreenButton.ButtonGreen
    Friend WithEvents lblTextFarbe1 As System.Windows.Forms.Label
    Friend WithEvents lblTextSpeed As System.Windows.Forms.Label
    Friend WithEvents txtSpieler1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSpieler2 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler1 As System.Windows.Forms.Label
End Class
