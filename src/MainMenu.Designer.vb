<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist# NICHT möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        Me.cmd1Player = New GreenButton.ButtonGreen()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmd2Player = New GreenButton.ButtonGreen()
        Me.cmdAbout = New GreenButton.ButtonGreen()
        Me.cmdEnde = New GreenButton.ButtonGreen()
        Me.cmd4Player = New GreenButton.ButtonGreen()
        Me.cmdHelp = New GreenButton.ButtonGreen()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd1Player
        '
        Me.cmd1Player.BackColor = System.Drawing.Color.Transparent
        Me.cmd1Player.BackgroundImage = CType(resources.GetObject("cmd1Player.BackgroundImage"), System.Drawing.Image)
        Me.cmd1Player.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1Player.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmd1Player.FlatAppearance.BorderSize = 0
        Me.cmd1Player.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmd1Player.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmd1Player.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd1Player.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1Player.Location = New System.Drawing.Point(52, 195)
        Me.cmd1Player.Name = "cmd1Player"
        Me.cmd1Player.Size = New System.Drawing.Size(348, 40)
        Me.cmd1Player.TabIndex = 0
        Me.cmd1Player.Text = "1 Player"
        Me.cmd1Player.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(66, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(320, 163)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'cmd2Player
        '
        Me.cmd2Player.BackColor = System.Drawing.Color.Transparent
        Me.cmd2Player.BackgroundImage = CType(resources.GetObject("cmd2Player.BackgroundImage"), System.Drawing.Image)
        Me.cmd2Player.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd2Player.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmd2Player.FlatAppearance.BorderSize = 0
        Me.cmd2Player.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmd2Player.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmd2Player.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd2Player.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2Player.Location = New System.Drawing.Point(52, 241)
        Me.cmd2Player.Name = "cmd2Player"
        Me.cmd2Player.Size = New System.Drawing.Size(348, 40)
        Me.cmd2Player.TabIndex = 1
        Me.cmd2Player.Text = "2 Player"
        Me.cmd2Player.UseVisualStyleBackColor = False
        '
        'cmdAbout
        '
        Me.cmdAbout.BackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.BackgroundImage = CType(resources.GetObject("cmdAbout.BackgroundImage"), System.Drawing.Image)
        Me.cmdAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAbout.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdAbout.FlatAppearance.BorderSize = 0
        Me.cmdAbout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAbout.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbout.Location = New System.Drawing.Point(52, 406)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(348, 40)
        Me.cmdAbout.TabIndex = 3
        Me.cmdAbout.Text = "About"
        Me.cmdAbout.UseVisualStyleBackColor = False
        '
        'cmdEnde
        '
        Me.cmdEnde.BackColor = System.Drawing.Color.Transparent
        Me.cmdEnde.BackgroundImage = CType(resources.GetObject("cmdEnde.BackgroundImage"), System.Drawing.Image)
        Me.cmdEnde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdEnde.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdEnde.FlatAppearance.BorderSize = 0
        Me.cmdEnde.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdEnde.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdEnde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnde.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnde.Location = New System.Drawing.Point(52, 452)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.Size = New System.Drawing.Size(348, 40)
        Me.cmdEnde.TabIndex = 4
        Me.cmdEnde.Text = "Ende"
        Me.cmdEnde.UseVisualStyleBackColor = False
        '
        'cmd4Player
        '
        Me.cmd4Player.BackColor = System.Drawing.Color.Transparent
        Me.cmd4Player.BackgroundImage = CType(resources.GetObject("cmd4Player.BackgroundImage"), System.Drawing.Image)
        Me.cmd4Player.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd4Player.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmd4Player.FlatAppearance.BorderSize = 0
        Me.cmd4Player.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmd4Player.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmd4Player.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd4Player.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4Player.Location = New System.Drawing.Point(52, 287)
        Me.cmd4Player.Name = "cmd4Player"
        Me.cmd4Player.Size = New System.Drawing.Size(348, 40)
        Me.cmd4Player.TabIndex = 2
        Me.cmd4Player.Text = "4 Player"
        Me.cmd4Player.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.BackgroundImage = CType(resources.GetObject("cmdHelp.BackgroundImage"), System.Drawing.Image)
        Me.cmdHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdHelp.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdHelp.FlatAppearance.BorderSize = 0
        Me.cmdHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Font = New System.Drawing.Font("Algerian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.Location = New System.Drawing.Point(52, 360)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(348, 40)
        Me.cmdHelp.TabIndex = 3
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 504)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmd4Player)
        Me.Controls.Add(Me.cmdEnde)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmd2Player)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmd1Player)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - Hauptmenü                                       coded by Alex, Chris and Sa" &
    "m"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd1Player As GreenButton.ButtonGreen
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd2Player As GreenButton.ButtonGreen
    Friend WithEvents cmdAbout As GreenButton.ButtonGreen
    Friend WithEvents cmdEnde As GreenButton.ButtonGreen
    Friend WithEvents cmd4Player As GreenButton.ButtonGreen
    Friend WithEvents cmdHelp As GreenButton.ButtonGreen

End Class
