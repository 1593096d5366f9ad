<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModeMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModeMenu))
        Me.FactPractice = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.OptionsPanel = New System.Windows.Forms.Panel
        Me.ExitMode = New System.Windows.Forms.PictureBox
        Me.TestChallenge = New System.Windows.Forms.PictureBox
        Me.TimeChallenge = New System.Windows.Forms.PictureBox
        Me.Versus = New System.Windows.Forms.PictureBox
        Me.StoryMode = New System.Windows.Forms.PictureBox
        CType(Me.FactPractice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        CType(Me.ExitMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestChallenge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeChallenge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Versus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoryMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FactPractice
        '
        Me.FactPractice.BackColor = System.Drawing.Color.Transparent
        Me.FactPractice.BackgroundImage = My.Resources.Resources.FactPractice
        Me.FactPractice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FactPractice.Location = New System.Drawing.Point(104, 239)
        Me.FactPractice.Name = "FactPractice"
        Me.FactPractice.Size = New System.Drawing.Size(774, 78)
        Me.FactPractice.TabIndex = 6
        Me.FactPractice.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(989, 236)
        Me.PictureBox7.TabIndex = 9
        Me.PictureBox7.TabStop = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.Transparent
        Me.OptionsPanel.BackgroundImage = My.Resources.Resources.BigScroll
        Me.OptionsPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OptionsPanel.Controls.Add(Me.ExitMode)
        Me.OptionsPanel.Controls.Add(Me.TestChallenge)
        Me.OptionsPanel.Controls.Add(Me.TimeChallenge)
        Me.OptionsPanel.Controls.Add(Me.Versus)
        Me.OptionsPanel.Controls.Add(Me.FactPractice)
        Me.OptionsPanel.Controls.Add(Me.StoryMode)
        Me.OptionsPanel.Controls.Add(Me.PictureBox7)
        Me.OptionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 0)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(989, 682)
        Me.OptionsPanel.TabIndex = 13
        '
        'ExitMode
        '
        Me.ExitMode.BackColor = System.Drawing.Color.Transparent
        Me.ExitMode.BackgroundImage = My.Resources.Resources.btnBack
        Me.ExitMode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitMode.Location = New System.Drawing.Point(403, 559)
        Me.ExitMode.Name = "ExitMode"
        Me.ExitMode.Size = New System.Drawing.Size(203, 60)
        Me.ExitMode.TabIndex = 14
        Me.ExitMode.TabStop = False
        '
        'TestChallenge
        '
        Me.TestChallenge.BackColor = System.Drawing.Color.Transparent
        Me.TestChallenge.BackgroundImage = My.Resources.Resources.TestChallenge
        Me.TestChallenge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TestChallenge.Location = New System.Drawing.Point(104, 446)
        Me.TestChallenge.Name = "TestChallenge"
        Me.TestChallenge.Size = New System.Drawing.Size(774, 78)
        Me.TestChallenge.TabIndex = 12
        Me.TestChallenge.TabStop = False
        Me.TestChallenge.Visible = False
        '
        'TimeChallenge
        '
        Me.TimeChallenge.BackColor = System.Drawing.Color.Transparent
        Me.TimeChallenge.BackgroundImage = My.Resources.Resources.TimeChallenge
        Me.TimeChallenge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TimeChallenge.Location = New System.Drawing.Point(104, 377)
        Me.TimeChallenge.Name = "TimeChallenge"
        Me.TimeChallenge.Size = New System.Drawing.Size(774, 78)
        Me.TimeChallenge.TabIndex = 11
        Me.TimeChallenge.TabStop = False
        '
        'Versus
        '
        Me.Versus.BackColor = System.Drawing.Color.Transparent
        Me.Versus.BackgroundImage = My.Resources.Resources.Versus
        Me.Versus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Versus.Location = New System.Drawing.Point(104, 306)
        Me.Versus.Name = "Versus"
        Me.Versus.Size = New System.Drawing.Size(774, 78)
        Me.Versus.TabIndex = 10
        Me.Versus.TabStop = False
        '
        'StoryMode
        '
        Me.StoryMode.BackColor = System.Drawing.Color.Transparent
        Me.StoryMode.BackgroundImage = My.Resources.Resources.StoryMode
        Me.StoryMode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.StoryMode.Location = New System.Drawing.Point(104, 173)
        Me.StoryMode.Name = "StoryMode"
        Me.StoryMode.Size = New System.Drawing.Size(774, 78)
        Me.StoryMode.TabIndex = 13
        Me.StoryMode.TabStop = False
        '
        'frmModeMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.StaticHairPiece
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.OptionsPanel)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmModeMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.FactPractice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        CType(Me.ExitMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestChallenge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeChallenge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Versus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoryMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FactPractice As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents TestChallenge As System.Windows.Forms.PictureBox
    Friend WithEvents TimeChallenge As System.Windows.Forms.PictureBox
    Friend WithEvents Versus As System.Windows.Forms.PictureBox
    Friend WithEvents StoryMode As System.Windows.Forms.PictureBox
    Friend WithEvents ExitMode As System.Windows.Forms.PictureBox
End Class
