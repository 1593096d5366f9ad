<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.HairWave = New System.Windows.Forms.Timer(Me.components)
        Me.MenuShow = New System.Windows.Forms.Timer(Me.components)
        Me.ScrollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CreditsPanel = New System.Windows.Forms.Panel()
        Me.CreditsImage = New System.Windows.Forms.PictureBox()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.CtlCheckBox1 = New LorlaLor.ctlCheckBox()
        Me.ExitOptions = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.LZSplash = New System.Windows.Forms.Panel()
        Me.ExitGame = New System.Windows.Forms.PictureBox()
        Me.Credits = New System.Windows.Forms.PictureBox()
        Me.Options = New System.Windows.Forms.PictureBox()
        Me.Play = New System.Windows.Forms.PictureBox()
        Me.HairAnim = New System.Windows.Forms.PictureBox()
        Me.CreditsPanel.SuspendLayout()
        CType(Me.CreditsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        CType(Me.ExitOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExitGame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Credits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HairAnim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HairWave
        '
        Me.HairWave.Interval = 250
        '
        'MenuShow
        '
        Me.MenuShow.Interval = 3000
        '
        'ScrollTimer
        '
        Me.ScrollTimer.Interval = 10
        '
        'CreditsPanel
        '
        Me.CreditsPanel.BackColor = System.Drawing.Color.Transparent
        Me.CreditsPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CreditsPanel.Controls.Add(Me.CreditsImage)
        Me.CreditsPanel.Location = New System.Drawing.Point(1900, 1600)
        Me.CreditsPanel.Name = "CreditsPanel"
        Me.CreditsPanel.Size = New System.Drawing.Size(990, 720)
        Me.CreditsPanel.TabIndex = 11
        Me.CreditsPanel.Visible = False
        '
        'CreditsImage
        '
        Me.CreditsImage.BackColor = System.Drawing.Color.Transparent
        Me.CreditsImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CreditsImage.Location = New System.Drawing.Point(127, 634)
        Me.CreditsImage.Name = "CreditsImage"
        Me.CreditsImage.Size = New System.Drawing.Size(733, 2800)
        Me.CreditsImage.TabIndex = 10
        Me.CreditsImage.TabStop = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.Transparent
        Me.OptionsPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OptionsPanel.Controls.Add(Me.CtlCheckBox1)
        Me.OptionsPanel.Controls.Add(Me.ExitOptions)
        Me.OptionsPanel.Controls.Add(Me.PictureBox1)
        Me.OptionsPanel.Location = New System.Drawing.Point(1900, 600)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(836, 632)
        Me.OptionsPanel.TabIndex = 12
        Me.OptionsPanel.Visible = False
        '
        'CtlCheckBox1
        '
        Me.CtlCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CtlCheckBox1.Location = New System.Drawing.Point(247, 245)
        Me.CtlCheckBox1.Name = "CtlCheckBox1"
        Me.CtlCheckBox1.Size = New System.Drawing.Size(313, 46)
        Me.CtlCheckBox1.TabIndex = 9
        '
        'ExitOptions
        '
        Me.ExitOptions.BackColor = System.Drawing.Color.Transparent
        Me.ExitOptions.BackgroundImage = My.Resources.btnBack
        Me.ExitOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitOptions.Location = New System.Drawing.Point(625, 547)
        Me.ExitOptions.Name = "ExitOptions"
        Me.ExitOptions.Size = New System.Drawing.Size(152, 60)
        Me.ExitOptions.TabIndex = 8
        Me.ExitOptions.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(836, 132)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'FadeIn
        '
        Me.FadeIn.Interval = 500
        '
        'LZSplash
        '
        Me.LZSplash.BackgroundImage = CType(resources.GetObject("LZSplash.BackgroundImage"), System.Drawing.Image)
        Me.LZSplash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LZSplash.Location = New System.Drawing.Point(1200, 1500)
        Me.LZSplash.Name = "LZSplash"
        Me.LZSplash.Size = New System.Drawing.Size(992, 677)
        Me.LZSplash.TabIndex = 13
        Me.LZSplash.Visible = False
        '
        'ExitGame
        '
        Me.ExitGame.BackColor = System.Drawing.Color.Transparent
        Me.ExitGame.BackgroundImage = My.Resources.exit1
        Me.ExitGame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitGame.Location = New System.Drawing.Point(818, 195)
        Me.ExitGame.Name = "ExitGame"
        Me.ExitGame.Size = New System.Drawing.Size(159, 60)
        Me.ExitGame.TabIndex = 7
        Me.ExitGame.TabStop = False
        '
        'Credits
        '
        Me.Credits.BackColor = System.Drawing.Color.Transparent
        Me.Credits.BackgroundImage = My.Resources.credits1
        Me.Credits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Credits.Location = New System.Drawing.Point(818, 140)
        Me.Credits.Name = "Credits"
        Me.Credits.Size = New System.Drawing.Size(159, 60)
        Me.Credits.TabIndex = 6
        Me.Credits.TabStop = False
        '
        'Options
        '
        Me.Options.BackColor = System.Drawing.Color.Transparent
        Me.Options.BackgroundImage = My.Resources.options1
        Me.Options.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Options.Location = New System.Drawing.Point(812, 78)
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(159, 60)
        Me.Options.TabIndex = 3
        Me.Options.TabStop = False
        '
        'Play
        '
        Me.Play.BackColor = System.Drawing.Color.Transparent
        Me.Play.BackgroundImage = My.Resources.play1
        Me.Play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Play.Location = New System.Drawing.Point(814, 22)
        Me.Play.Name = "Play"
        Me.Play.Size = New System.Drawing.Size(170, 54)
        Me.Play.TabIndex = 2
        Me.Play.TabStop = False
        '
        'HairAnim
        '
        Me.HairAnim.BackColor = System.Drawing.Color.Transparent
        Me.HairAnim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HairAnim.Location = New System.Drawing.Point(30, 109)
        Me.HairAnim.Name = "HairAnim"
        Me.HairAnim.Size = New System.Drawing.Size(328, 202)
        Me.HairAnim.TabIndex = 0
        Me.HairAnim.TabStop = False
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.LZSplash)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Controls.Add(Me.CreditsPanel)
        Me.Controls.Add(Me.ExitGame)
        Me.Controls.Add(Me.Credits)
        Me.Controls.Add(Me.Options)
        Me.Controls.Add(Me.Play)
        Me.Controls.Add(Me.HairAnim)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        Me.CreditsPanel.ResumeLayout(False)
        CType(Me.CreditsImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        CType(Me.ExitOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExitGame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Credits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HairAnim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HairAnim As System.Windows.Forms.PictureBox
    Friend WithEvents HairWave As System.Windows.Forms.Timer
    Friend WithEvents MenuShow As System.Windows.Forms.Timer
    Friend WithEvents Play As System.Windows.Forms.PictureBox
    Friend WithEvents Credits As System.Windows.Forms.PictureBox
    Friend WithEvents ExitGame As System.Windows.Forms.PictureBox
    Friend WithEvents ScrollTimer As System.Windows.Forms.Timer
    Friend WithEvents CreditsImage As System.Windows.Forms.PictureBox
    Friend WithEvents CreditsPanel As System.Windows.Forms.Panel
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ExitOptions As System.Windows.Forms.PictureBox
    Friend WithEvents LZSplash As System.Windows.Forms.Panel
    Friend WithEvents FadeIn As System.Windows.Forms.Timer
    Friend WithEvents CtlCheckBox1 As ctlCheckBox
    Friend WithEvents Options As System.Windows.Forms.PictureBox

End Class
