<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOsAndXs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOsAndXs))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OStartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XStartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.picBoard = New System.Windows.Forms.PictureBox()
        Me.lblBox1 = New System.Windows.Forms.Label()
        Me.lblBox2 = New System.Windows.Forms.Label()
        Me.lblBox3 = New System.Windows.Forms.Label()
        Me.lblBox4 = New System.Windows.Forms.Label()
        Me.lblBox5 = New System.Windows.Forms.Label()
        Me.lblBox6 = New System.Windows.Forms.Label()
        Me.lblBox7 = New System.Windows.Forms.Label()
        Me.lblBox8 = New System.Windows.Forms.Label()
        Me.lblBox9 = New System.Windows.Forms.Label()
        Me.lblWinner = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblOLabel = New System.Windows.Forms.Label()
        Me.lblOScore = New System.Windows.Forms.Label()
        Me.lblXLabel = New System.Windows.Forms.Label()
        Me.lblXScore = New System.Windows.Forms.Label()
        Me.grpNewGame = New System.Windows.Forms.GroupBox()
        Me.btnNewGame = New System.Windows.Forms.Button()
        Me.rdoXStarts = New System.Windows.Forms.RadioButton()
        Me.rdoOStarts = New System.Windows.Forms.RadioButton()
        Me.BtnResetScores = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNewGame.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(422, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OStartsToolStripMenuItem, Me.XStartsToolStripMenuItem})
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game"
        '
        'OStartsToolStripMenuItem
        '
        Me.OStartsToolStripMenuItem.Name = "OStartsToolStripMenuItem"
        Me.OStartsToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.OStartsToolStripMenuItem.Text = "O Starts"
        '
        'XStartsToolStripMenuItem
        '
        Me.XStartsToolStripMenuItem.Name = "XStartsToolStripMenuItem"
        Me.XStartsToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.XStartsToolStripMenuItem.Text = "X Starts"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'picBoard
        '
        Me.picBoard.Image = CType(resources.GetObject("picBoard.Image"), System.Drawing.Image)
        Me.picBoard.Location = New System.Drawing.Point(16, 40)
        Me.picBoard.Name = "picBoard"
        Me.picBoard.Size = New System.Drawing.Size(204, 204)
        Me.picBoard.TabIndex = 1
        Me.picBoard.TabStop = False
        '
        'lblBox1
        '
        Me.lblBox1.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox1.Location = New System.Drawing.Point(17, 177)
        Me.lblBox1.Name = "lblBox1"
        Me.lblBox1.Size = New System.Drawing.Size(64, 64)
        Me.lblBox1.TabIndex = 2
        Me.lblBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox2
        '
        Me.lblBox2.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox2.Location = New System.Drawing.Point(86, 177)
        Me.lblBox2.Name = "lblBox2"
        Me.lblBox2.Size = New System.Drawing.Size(64, 64)
        Me.lblBox2.TabIndex = 3
        Me.lblBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox3
        '
        Me.lblBox3.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox3.Location = New System.Drawing.Point(154, 177)
        Me.lblBox3.Name = "lblBox3"
        Me.lblBox3.Size = New System.Drawing.Size(64, 64)
        Me.lblBox3.TabIndex = 4
        Me.lblBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox4
        '
        Me.lblBox4.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox4.Location = New System.Drawing.Point(17, 110)
        Me.lblBox4.Name = "lblBox4"
        Me.lblBox4.Size = New System.Drawing.Size(64, 64)
        Me.lblBox4.TabIndex = 5
        Me.lblBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox5
        '
        Me.lblBox5.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox5.Location = New System.Drawing.Point(85, 109)
        Me.lblBox5.Name = "lblBox5"
        Me.lblBox5.Size = New System.Drawing.Size(64, 64)
        Me.lblBox5.TabIndex = 6
        Me.lblBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox6
        '
        Me.lblBox6.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox6.Location = New System.Drawing.Point(154, 109)
        Me.lblBox6.Name = "lblBox6"
        Me.lblBox6.Size = New System.Drawing.Size(64, 64)
        Me.lblBox6.TabIndex = 7
        Me.lblBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox7
        '
        Me.lblBox7.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox7.Location = New System.Drawing.Point(17, 42)
        Me.lblBox7.Name = "lblBox7"
        Me.lblBox7.Size = New System.Drawing.Size(64, 64)
        Me.lblBox7.TabIndex = 8
        Me.lblBox7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox8
        '
        Me.lblBox8.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox8.Location = New System.Drawing.Point(85, 42)
        Me.lblBox8.Name = "lblBox8"
        Me.lblBox8.Size = New System.Drawing.Size(64, 64)
        Me.lblBox8.TabIndex = 9
        Me.lblBox8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBox9
        '
        Me.lblBox9.Font = New System.Drawing.Font("Balloonist SF", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBox9.Location = New System.Drawing.Point(154, 42)
        Me.lblBox9.Name = "lblBox9"
        Me.lblBox9.Size = New System.Drawing.Size(64, 64)
        Me.lblBox9.TabIndex = 10
        Me.lblBox9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWinner
        '
        Me.lblWinner.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWinner.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWinner.Location = New System.Drawing.Point(302, 41)
        Me.lblWinner.Name = "lblWinner"
        Me.lblWinner.Size = New System.Drawing.Size(95, 27)
        Me.lblWinner.TabIndex = 11
        Me.lblWinner.Text = "X Wins!"
        Me.lblWinner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.Location = New System.Drawing.Point(320, 72)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(56, 20)
        Me.lblScore.TabIndex = 12
        Me.lblScore.Text = "Score"
        '
        'lblOLabel
        '
        Me.lblOLabel.AutoSize = True
        Me.lblOLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOLabel.Location = New System.Drawing.Point(241, 92)
        Me.lblOLabel.Name = "lblOLabel"
        Me.lblOLabel.Size = New System.Drawing.Size(22, 20)
        Me.lblOLabel.TabIndex = 13
        Me.lblOLabel.Text = "O"
        Me.lblOLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOScore
        '
        Me.lblOScore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOScore.Location = New System.Drawing.Point(269, 91)
        Me.lblOScore.Name = "lblOScore"
        Me.lblOScore.Size = New System.Drawing.Size(44, 20)
        Me.lblOScore.TabIndex = 14
        Me.lblOScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblXLabel
        '
        Me.lblXLabel.AutoSize = True
        Me.lblXLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXLabel.Location = New System.Drawing.Point(335, 92)
        Me.lblXLabel.Name = "lblXLabel"
        Me.lblXLabel.Size = New System.Drawing.Size(21, 20)
        Me.lblXLabel.TabIndex = 15
        Me.lblXLabel.Text = "X"
        Me.lblXLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblXScore
        '
        Me.lblXScore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXScore.Location = New System.Drawing.Point(362, 92)
        Me.lblXScore.Name = "lblXScore"
        Me.lblXScore.Size = New System.Drawing.Size(44, 20)
        Me.lblXScore.TabIndex = 16
        Me.lblXScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpNewGame
        '
        Me.grpNewGame.Controls.Add(Me.btnNewGame)
        Me.grpNewGame.Controls.Add(Me.rdoXStarts)
        Me.grpNewGame.Controls.Add(Me.rdoOStarts)
        Me.grpNewGame.Location = New System.Drawing.Point(247, 135)
        Me.grpNewGame.Name = "grpNewGame"
        Me.grpNewGame.Size = New System.Drawing.Size(156, 67)
        Me.grpNewGame.TabIndex = 17
        Me.grpNewGame.TabStop = False
        Me.grpNewGame.Text = "New Game"
        '
        'btnNewGame
        '
        Me.btnNewGame.Location = New System.Drawing.Point(75, 25)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(75, 23)
        Me.btnNewGame.TabIndex = 2
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = True
        '
        'rdoXStarts
        '
        Me.rdoXStarts.AutoSize = True
        Me.rdoXStarts.Location = New System.Drawing.Point(7, 44)
        Me.rdoXStarts.Name = "rdoXStarts"
        Me.rdoXStarts.Size = New System.Drawing.Size(62, 17)
        Me.rdoXStarts.TabIndex = 1
        Me.rdoXStarts.TabStop = True
        Me.rdoXStarts.Text = "X Starts"
        Me.rdoXStarts.UseVisualStyleBackColor = True
        '
        'rdoOStarts
        '
        Me.rdoOStarts.AutoSize = True
        Me.rdoOStarts.Checked = True
        Me.rdoOStarts.Location = New System.Drawing.Point(7, 20)
        Me.rdoOStarts.Name = "rdoOStarts"
        Me.rdoOStarts.Size = New System.Drawing.Size(63, 17)
        Me.rdoOStarts.TabIndex = 0
        Me.rdoOStarts.TabStop = True
        Me.rdoOStarts.Text = "O Starts"
        Me.rdoOStarts.UseVisualStyleBackColor = True
        '
        'BtnResetScores
        '
        Me.BtnResetScores.Location = New System.Drawing.Point(250, 222)
        Me.BtnResetScores.Name = "BtnResetScores"
        Me.BtnResetScores.Size = New System.Drawing.Size(85, 23)
        Me.BtnResetScores.TabIndex = 18
        Me.BtnResetScores.Text = "Reset Scores"
        Me.BtnResetScores.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(359, 222)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(44, 23)
        Me.btnExit.TabIndex = 19
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmOsAndXs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 261)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnResetScores)
        Me.Controls.Add(Me.grpNewGame)
        Me.Controls.Add(Me.lblXScore)
        Me.Controls.Add(Me.lblXLabel)
        Me.Controls.Add(Me.lblOScore)
        Me.Controls.Add(Me.lblOLabel)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblWinner)
        Me.Controls.Add(Me.lblBox9)
        Me.Controls.Add(Me.lblBox8)
        Me.Controls.Add(Me.lblBox7)
        Me.Controls.Add(Me.lblBox6)
        Me.Controls.Add(Me.lblBox5)
        Me.Controls.Add(Me.lblBox4)
        Me.Controls.Add(Me.lblBox3)
        Me.Controls.Add(Me.lblBox2)
        Me.Controls.Add(Me.lblBox1)
        Me.Controls.Add(Me.picBoard)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmOsAndXs"
        Me.Text = "OsAndXs"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBoard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNewGame.ResumeLayout(False)
        Me.grpNewGame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OStartsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XStartsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents picBoard As PictureBox
    Friend WithEvents lblBox1 As Label
    Friend WithEvents lblBox2 As Label
    Friend WithEvents lblBox3 As Label
    Friend WithEvents lblBox4 As Label
    Friend WithEvents lblBox5 As Label
    Friend WithEvents lblBox6 As Label
    Friend WithEvents lblBox7 As Label
    Friend WithEvents lblBox8 As Label
    Friend WithEvents lblBox9 As Label
    Friend WithEvents lblWinner As Label
    Friend WithEvents lblScore As Label
    Friend WithEvents lblOLabel As Label
    Friend WithEvents lblOScore As Label
    Friend WithEvents lblXLabel As Label
    Friend WithEvents lblXScore As Label
    Friend WithEvents grpNewGame As GroupBox
    Friend WithEvents btnNewGame As Button
    Friend WithEvents rdoXStarts As RadioButton
    Friend WithEvents rdoOStarts As RadioButton
    Friend WithEvents BtnResetScores As Button
    Friend WithEvents btnExit As Button
End Class
