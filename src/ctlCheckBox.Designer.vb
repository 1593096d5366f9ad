<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCheckBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCheckBox))
        Me.MusicSound = New System.Windows.Forms.PictureBox()
        Me.FullScreen = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.MusicSound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MusicSound
        '
        Me.MusicSound.BackgroundImage = CType(resources.GetObject("MusicSound.BackgroundImage"), System.Drawing.Image)
        Me.MusicSound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MusicSound.Location = New System.Drawing.Point(0, -6)
        Me.MusicSound.Name = "MusicSound"
        Me.MusicSound.Size = New System.Drawing.Size(49, 50)
        Me.MusicSound.TabIndex = 2
        Me.MusicSound.TabStop = False
        '
        'FullScreen
        '
        Me.FullScreen.BackgroundImage = CType(resources.GetObject("FullScreen.BackgroundImage"), System.Drawing.Image)
        Me.FullScreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FullScreen.Location = New System.Drawing.Point(184, 56)
        Me.FullScreen.Name = "FullScreen"
        Me.FullScreen.Size = New System.Drawing.Size(49, 50)
        Me.FullScreen.TabIndex = 1
        Me.FullScreen.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(55, -71)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(273, 124)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ctlCheckBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MusicSound)
        Me.Controls.Add(Me.FullScreen)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Name = "ctlCheckBox"
        Me.Size = New System.Drawing.Size(313, 46)
        CType(Me.MusicSound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FullScreen As System.Windows.Forms.PictureBox
    Friend WithEvents MusicSound As System.Windows.Forms.PictureBox

End Class
