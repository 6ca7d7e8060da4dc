<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Player4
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Player4))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenüToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblpoints1 = New System.Windows.Forms.Label()
        Me.lblpoints3 = New System.Windows.Forms.Label()
        Me.lblpoints4 = New System.Windows.Forms.Label()
        Me.lblpoints2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 15
        '
        'Timer2
        '
        Me.Timer2.Interval = 15
        '
        'Timer4
        '
        Me.Timer4.Interval = 15
        '
        'Timer5
        '
        Me.Timer5.Interval = 15
        '
        'Timer6
        '
        Me.Timer6.Interval = 15
        '
        'Timer7
        '
        Me.Timer7.Interval = 15
        '
        'Timer8
        '
        Me.Timer8.Interval = 15
        '
        'Timer9
        '
        Me.Timer9.Interval = 15
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.MenüToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ResetToolStripMenuItem.Text = "reset"
        '
        'MenüToolStripMenuItem
        '
        Me.MenüToolStripMenuItem.Name = "MenüToolStripMenuItem"
        Me.MenüToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.MenüToolStripMenuItem.Text = "Menü"
        '
        'lblpoints1
        '
        Me.lblpoints1.BackColor = System.Drawing.Color.LimeGreen
        Me.lblpoints1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoints1.ForeColor = System.Drawing.Color.Black
        Me.lblpoints1.Location = New System.Drawing.Point(354, 0)
        Me.lblpoints1.Name = "lblpoints1"
        Me.lblpoints1.Size = New System.Drawing.Size(125, 23)
        Me.lblpoints1.TabIndex = 1
        Me.lblpoints1.Text = "Punkte: 99"
        '
        'lblpoints3
        '
        Me.lblpoints3.BackColor = System.Drawing.Color.SkyBlue
        Me.lblpoints3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoints3.ForeColor = System.Drawing.Color.Black
        Me.lblpoints3.Location = New System.Drawing.Point(616, 1)
        Me.lblpoints3.Name = "lblpoints3"
        Me.lblpoints3.Size = New System.Drawing.Size(125, 23)
        Me.lblpoints3.TabIndex = 2
        Me.lblpoints3.Text = "Punkte: 99"
        '
        'lblpoints4
        '
        Me.lblpoints4.BackColor = System.Drawing.Color.Yellow
        Me.lblpoints4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoints4.ForeColor = System.Drawing.Color.Black
        Me.lblpoints4.Location = New System.Drawing.Point(747, 1)
        Me.lblpoints4.Name = "lblpoints4"
        Me.lblpoints4.Size = New System.Drawing.Size(125, 23)
        Me.lblpoints4.TabIndex = 3
        Me.lblpoints4.Text = "Punkte: 99"
        '
        'lblpoints2
        '
        Me.lblpoints2.BackColor = System.Drawing.Color.Red
        Me.lblpoints2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoints2.ForeColor = System.Drawing.Color.Black
        Me.lblpoints2.Location = New System.Drawing.Point(485, 0)
        Me.lblpoints2.Name = "lblpoints2"
        Me.lblpoints2.Size = New System.Drawing.Size(125, 23)
        Me.lblpoints2.TabIndex = 4
        Me.lblpoints2.Text = "Punkte: 99"
        '
        'Player4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(884, 362)
        Me.Controls.Add(Me.lblpoints2)
        Me.Controls.Add(Me.lblpoints4)
        Me.Controls.Add(Me.lblpoints3)
        Me.Controls.Add(Me.lblpoints1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Player4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake - 4 Player"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblpoints1 As System.Windows.Forms.Label
    Friend WithEvents lblpoints3 As System.Windows.Forms.Label
    Friend WithEvents lblpoints4 As System.Windows.Forms.Label
    Friend WithEvents lblpoints2 As System.Windows.Forms.Label
    Friend WithEvents MenüToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
