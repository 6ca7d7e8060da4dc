<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Singleplayer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Singleplayer))
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.cmbcolor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonGreen1 = New GreenButton.ButtonGreen()
        Me.ButtonGreen2 = New GreenButton.ButtonGreen()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblName.Location = New System.Drawing.Point(12, 38)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(52, 16)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.lblSpeed.Location = New System.Drawing.Point(12, 91)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(56, 16)
        Me.lblSpeed.TabIndex = 1
        Me.lblSpeed.Text = "Speed:"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.Lime
        Me.NumericUpDown1.Location = New System.Drawing.Point(74, 87)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.Value = New Decimal(New Integer() {85, 0, 0, 0})
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.Lime
        Me.txtName.Location = New System.Drawing.Point(74, 35)
        Me.txtName.MaxLength = 15
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(100, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Text = "Spieler"
        '
        'cmbcolor
        '
        Me.cmbcolor.BackColor = System.Drawing.Color.Lime
        Me.cmbcolor.FormattingEnabled = True
        Me.cmbcolor.Items.AddRange(New Object() {"Rot", "Grün", "Blau", "Gelb", "Pink", "Lila", "Weiss"})
        Me.cmbcolor.Location = New System.Drawing.Point(74, 61)
        Me.cmbcolor.Name = "cmbcolor"
        Me.cmbcolor.Size = New System.Drawing.Size(100, 21)
        Me.cmbcolor.TabIndex = 1
        Me.cmbcolor.Text = "Gelb"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Algerian", 10.75!)
        Me.Label1.Location = New System.Drawing.Point(12, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Farbe:"
        '
        'ButtonGreen1
        '
        Me.ButtonGreen1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen1.BackgroundImage = CType(resources.GetObject("ButtonGreen1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonGreen1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonGreen1.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButtonGreen1.FlatAppearance.BorderSize = 0
        Me.ButtonGreen1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGreen1.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGreen1.Location = New System.Drawing.Point(109, 126)
        Me.ButtonGreen1.Name = "ButtonGreen1"
        Me.ButtonGreen1.Size = New System.Drawing.Size(79, 39)
        Me.ButtonGreen1.TabIndex = 7
        Me.ButtonGreen1.Text = "Start"
        Me.ButtonGreen1.UseVisualStyleBackColor = False
        '
        'ButtonGreen2
        '
        Me.ButtonGreen2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen2.BackgroundImage = CType(resources.GetObject("ButtonGreen2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonGreen2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonGreen2.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButtonGreen2.FlatAppearance.BorderSize = 0
        Me.ButtonGreen2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonGreen2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGreen2.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGreen2.Location = New System.Drawing.Point(12, 126)
        Me.ButtonGreen2.Name = "ButtonGreen2"
        Me.ButtonGreen2.Size = New System.Drawing.Size(79, 39)
        Me.ButtonGreen2.TabIndex = 8
        Me.ButtonGreen2.Text = "Zurück"
        Me.ButtonGreen2.UseVisualStyleBackColor = False
        '
        'Singleplayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(200, 176)
        Me.Controls.Add(Me.ButtonGreen2)
        Me.Controls.Add(Me.ButtonGreen1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbcolor)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Singleplayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - 1 Player"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonGreen1 As GreenButton.ButtonGreen
    Friend WithEvents ButtonGreen2 As GreenButton.ButtonGreen
    Friend WithEvents cmbcolor As System.Windows.Forms.ComboBox
    Public WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
End Class
