<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChapterMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChapterMenu))
        Me.Chapter2 = New System.Windows.Forms.PictureBox()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.DoNotHave = New System.Windows.Forms.PictureBox()
        Me.CtlSlideMessage1 = New LorlaLor.ctlSlideMessage()
        Me.ExitMode = New System.Windows.Forms.PictureBox()
        Me.Chapter5 = New System.Windows.Forms.PictureBox()
        Me.Chapter4 = New System.Windows.Forms.PictureBox()
        Me.Chapter3 = New System.Windows.Forms.PictureBox()
        Me.Chapter1 = New System.Windows.Forms.PictureBox()
        CType(Me.Chapter2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        CType(Me.DoNotHave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExitMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chapter5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chapter4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chapter3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chapter1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chapter2
        '
        Me.Chapter2.BackColor = System.Drawing.Color.Transparent
        Me.Chapter2.BackgroundImage = My.Resources.Resources.smCh2
        Me.Chapter2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chapter2.Location = New System.Drawing.Point(95, 192)
        Me.Chapter2.Name = "Chapter2"
        Me.Chapter2.Size = New System.Drawing.Size(774, 78)
        Me.Chapter2.TabIndex = 6
        Me.Chapter2.TabStop = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.Transparent
        Me.OptionsPanel.BackgroundImage = My.Resources.Resources.BigScroll
        Me.OptionsPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OptionsPanel.Controls.Add(Me.DoNotHave)
        Me.OptionsPanel.Controls.Add(Me.ExitMode)
        Me.OptionsPanel.Controls.Add(Me.CtlSlideMessage1)
        Me.OptionsPanel.Controls.Add(Me.Chapter5)
        Me.OptionsPanel.Controls.Add(Me.Chapter4)
        Me.OptionsPanel.Controls.Add(Me.Chapter3)
        Me.OptionsPanel.Controls.Add(Me.Chapter2)
        Me.OptionsPanel.Controls.Add(Me.Chapter1)
        Me.OptionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 0)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(989, 682)
        Me.OptionsPanel.TabIndex = 13
        '
        'DoNotHave
        '
        Me.DoNotHave.BackColor = System.Drawing.Color.Transparent
        Me.DoNotHave.BackgroundImage = CType(resources.GetObject("DoNotHave.BackgroundImage"), System.Drawing.Image)
        Me.DoNotHave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DoNotHave.Location = New System.Drawing.Point(198, 629)
        Me.DoNotHave.Name = "DoNotHave"
        Me.DoNotHave.Size = New System.Drawing.Size(566, 53)
        Me.DoNotHave.TabIndex = 16
        Me.DoNotHave.TabStop = False
        Me.DoNotHave.Visible = False
        '
        'CtlSlideMessage1
        '
        Me.CtlSlideMessage1.BackColor = System.Drawing.Color.Transparent
        Me.CtlSlideMessage1.Location = New System.Drawing.Point(39, 512)
        Me.CtlSlideMessage1.Name = "CtlSlideMessage1"
        Me.CtlSlideMessage1.Size = New System.Drawing.Size(947, 96)
        Me.CtlSlideMessage1.TabIndex = 15
        '
        'ExitMode
        '
        Me.ExitMode.BackColor = System.Drawing.Color.Transparent
        Me.ExitMode.BackgroundImage = My.Resources.Resources.btnBack
        Me.ExitMode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitMode.Location = New System.Drawing.Point(63, 32)
        Me.ExitMode.Name = "ExitMode"
        Me.ExitMode.Size = New System.Drawing.Size(203, 60)
        Me.ExitMode.TabIndex = 14
        Me.ExitMode.TabStop = False
        '
        'Chapter5
        '
        Me.Chapter5.BackColor = System.Drawing.Color.Transparent
        Me.Chapter5.BackgroundImage = My.Resources.Resources.smCh5NA
        Me.Chapter5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chapter5.Location = New System.Drawing.Point(95, 399)
        Me.Chapter5.Name = "Chapter5"
        Me.Chapter5.Size = New System.Drawing.Size(774, 78)
        Me.Chapter5.TabIndex = 12
        Me.Chapter5.TabStop = False
        '
        'Chapter4
        '
        Me.Chapter4.BackColor = System.Drawing.Color.Transparent
        Me.Chapter4.BackgroundImage = My.Resources.Resources.smCh4NA
        Me.Chapter4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chapter4.Location = New System.Drawing.Point(95, 330)
        Me.Chapter4.Name = "Chapter4"
        Me.Chapter4.Size = New System.Drawing.Size(774, 78)
        Me.Chapter4.TabIndex = 11
        Me.Chapter4.TabStop = False
        '
        'Chapter3
        '
        Me.Chapter3.BackColor = System.Drawing.Color.Transparent
        Me.Chapter3.BackgroundImage = My.Resources.Resources.smCh3NA
        Me.Chapter3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chapter3.Location = New System.Drawing.Point(95, 259)
        Me.Chapter3.Name = "Chapter3"
        Me.Chapter3.Size = New System.Drawing.Size(774, 78)
        Me.Chapter3.TabIndex = 10
        Me.Chapter3.TabStop = False
        '
        'Chapter1
        '
        Me.Chapter1.BackColor = System.Drawing.Color.Transparent
        Me.Chapter1.BackgroundImage = My.Resources.Resources.smCh1
        Me.Chapter1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chapter1.Location = New System.Drawing.Point(95, 126)
        Me.Chapter1.Name = "Chapter1"
        Me.Chapter1.Size = New System.Drawing.Size(774, 78)
        Me.Chapter1.TabIndex = 13
        Me.Chapter1.TabStop = False
        '
        'frmChapterMenu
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
        Me.Name = "frmChapterMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.Chapter2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        CType(Me.DoNotHave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExitMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chapter5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chapter4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chapter3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chapter1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chapter2 As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents Chapter5 As System.Windows.Forms.PictureBox
    Friend WithEvents Chapter4 As System.Windows.Forms.PictureBox
    Friend WithEvents Chapter3 As System.Windows.Forms.PictureBox
    Friend WithEvents Chapter1 As System.Windows.Forms.PictureBox
    Friend WithEvents ExitMode As System.Windows.Forms.PictureBox
    Friend WithEvents CtlSlideMessage1 As LorlaLor.ctlSlideMessage
    Friend WithEvents DoNotHave As System.Windows.Forms.PictureBox
End Class
