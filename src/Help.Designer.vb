<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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
    'Das Bearbeiten mit dem Code-Editor ist# NICHT möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Help))
        Me.cmdZurueck = New GreenButton.ButtonGreen()
        Me.ButtonGreen1 = New GreenButton.ButtonGreen()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.SuspendLayout()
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
        Me.cmdZurueck.Location = New System.Drawing.Point(12, 86)
        Me.cmdZurueck.Name = "cmdZurueck"
        Me.cmdZurueck.Size = New System.Drawing.Size(104, 40)
        Me.cmdZurueck.TabIndex = 1
        Me.cmdZurueck.Text = "Zurück"
        Me.cmdZurueck.UseVisualStyleBackColor = False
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
        Me.ButtonGreen1.Location = New System.Drawing.Point(193, 86)
        Me.ButtonGreen1.Name = "ButtonGreen1"
        Me.ButtonGreen1.Size = New System.Drawing.Size(104, 40)
        Me.ButtonGreen1.TabIndex = 0
        Me.ButtonGreen1.Text = "Steuerung"
        Me.ButtonGreen1.UseVisualStyleBackColor = False
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.AutoSize = True
        Me.lblBeschreibung.Location = New System.Drawing.Point(12, 9)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.Size = New System.Drawing.Size(39, 13)
        Me.lblBeschreibung.TabIndex = 7
        Me.lblBeschreibung.Text = "Label1"
        '
        'Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(309, 138)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.ButtonGreen1)
        Me.Controls.Add(Me.cmdZurueck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdZurueck As GreenButton.ButtonGreen
    Friend WithEvents ButtonGreen1 As GreenButton.ButtonGreen
    Friend WithEvents lblBeschreibung As System.Windows.Forms.Label
End Class
