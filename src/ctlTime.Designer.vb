<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTime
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
        Me.components = New System.ComponentModel.Container()
        Me.Colon = New System.Windows.Forms.PictureBox()
        Me.SecondTens = New System.Windows.Forms.PictureBox()
        Me.SecondOnes = New System.Windows.Forms.PictureBox()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MinuteOnes = New System.Windows.Forms.PictureBox()
        Me.MinuteTens = New System.Windows.Forms.PictureBox()
        CType(Me.Colon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondOnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinuteOnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinuteTens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Colon
        '
        Me.Colon.BackgroundImage = My.Resources.Resources.Colin
        Me.Colon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Colon.Dock = System.Windows.Forms.DockStyle.Right
        Me.Colon.Location = New System.Drawing.Point(67, 0)
        Me.Colon.Name = "Colon"
        Me.Colon.Size = New System.Drawing.Size(35, 43)
        Me.Colon.TabIndex = 7
        Me.Colon.TabStop = False
        '
        'SecondTens
        '
        Me.SecondTens.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SecondTens.Dock = System.Windows.Forms.DockStyle.Right
        Me.SecondTens.Location = New System.Drawing.Point(102, 0)
        Me.SecondTens.Name = "SecondTens"
        Me.SecondTens.Size = New System.Drawing.Size(35, 43)
        Me.SecondTens.TabIndex = 6
        Me.SecondTens.TabStop = False
        '
        'SecondOnes
        '
        Me.SecondOnes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SecondOnes.Dock = System.Windows.Forms.DockStyle.Right
        Me.SecondOnes.Location = New System.Drawing.Point(137, 0)
        Me.SecondOnes.Name = "SecondOnes"
        Me.SecondOnes.Size = New System.Drawing.Size(35, 43)
        Me.SecondOnes.TabIndex = 1
        Me.SecondOnes.TabStop = False
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'MinuteOnes
        '
        Me.MinuteOnes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MinuteOnes.Dock = System.Windows.Forms.DockStyle.Right
        Me.MinuteOnes.Location = New System.Drawing.Point(32, 0)
        Me.MinuteOnes.Name = "MinuteOnes"
        Me.MinuteOnes.Size = New System.Drawing.Size(35, 43)
        Me.MinuteOnes.TabIndex = 8
        Me.MinuteOnes.TabStop = False
        '
        'MinuteTens
        '
        Me.MinuteTens.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MinuteTens.Dock = System.Windows.Forms.DockStyle.Right
        Me.MinuteTens.Location = New System.Drawing.Point(-3, 0)
        Me.MinuteTens.Name = "MinuteTens"
        Me.MinuteTens.Size = New System.Drawing.Size(35, 43)
        Me.MinuteTens.TabIndex = 9
        Me.MinuteTens.TabStop = False
        '
        'ctlTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MinuteTens)
        Me.Controls.Add(Me.MinuteOnes)
        Me.Controls.Add(Me.Colon)
        Me.Controls.Add(Me.SecondTens)
        Me.Controls.Add(Me.SecondOnes)
        Me.DoubleBuffered = True
        Me.Name = "ctlTime"
        Me.Size = New System.Drawing.Size(172, 43)
        CType(Me.Colon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondOnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinuteOnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinuteTens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SecondOnes As System.Windows.Forms.PictureBox
    Friend WithEvents Colon As System.Windows.Forms.PictureBox
    Friend WithEvents Hundreds As System.Windows.Forms.PictureBox
    Friend WithEvents SecondTens As System.Windows.Forms.PictureBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents MinuteOnes As System.Windows.Forms.PictureBox
    Friend WithEvents MinuteTens As System.Windows.Forms.PictureBox

End Class
