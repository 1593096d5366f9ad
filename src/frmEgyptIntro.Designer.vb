<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEgyptIntro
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEgyptIntro))
        Me.StepTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FlapTheJaw = New System.Windows.Forms.Timer(Me.components)
        Me.SliderMessage = New LorlaLor.ctlSlideMessage
        Me.Mouth = New System.Windows.Forms.PictureBox
        Me.Elsa = New System.Windows.Forms.PictureBox
        Me.ChapterMessage = New System.Windows.Forms.PictureBox
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChapterMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StepTimer
        '
        '
        'FlapTheJaw
        '
        Me.FlapTheJaw.Interval = 1000
        '
        'SliderMessage
        '
        Me.SliderMessage.BackColor = System.Drawing.Color.Transparent
        Me.SliderMessage.Location = New System.Drawing.Point(250, 477)
        Me.SliderMessage.Name = "SliderMessage"
        Me.SliderMessage.Size = New System.Drawing.Size(727, 181)
        Me.SliderMessage.TabIndex = 31
        Me.SliderMessage.Visible = False
        '
        'Mouth
        '
        Me.Mouth.BackgroundImage = Global.LorlaLor.My.Resources.Resources.HeadFlapper
        Me.Mouth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mouth.Location = New System.Drawing.Point(67, 425)
        Me.Mouth.Name = "Mouth"
        Me.Mouth.Size = New System.Drawing.Size(51, 29)
        Me.Mouth.TabIndex = 27
        Me.Mouth.TabStop = False
        Me.Mouth.Visible = False
        '
        'Elsa
        '
        Me.Elsa.BackColor = System.Drawing.Color.Transparent
        Me.Elsa.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Elsa
        Me.Elsa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Elsa.Location = New System.Drawing.Point(-104, 315)
        Me.Elsa.Name = "Elsa"
        Me.Elsa.Size = New System.Drawing.Size(348, 375)
        Me.Elsa.TabIndex = 30
        Me.Elsa.TabStop = False
        Me.Elsa.Visible = False
        '
        'ChapterMessage
        '
        Me.ChapterMessage.BackColor = System.Drawing.Color.Transparent
        Me.ChapterMessage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChapterMessage.Location = New System.Drawing.Point(0, 129)
        Me.ChapterMessage.Name = "ChapterMessage"
        Me.ChapterMessage.Size = New System.Drawing.Size(989, 398)
        Me.ChapterMessage.TabIndex = 10
        Me.ChapterMessage.TabStop = False
        '
        'frmEgyptIntro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.SliderMessage)
        Me.Controls.Add(Me.Mouth)
        Me.Controls.Add(Me.Elsa)
        Me.Controls.Add(Me.ChapterMessage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmIntroduction2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChapterMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChapterMessage As System.Windows.Forms.PictureBox
    Friend WithEvents StepTimer As System.Windows.Forms.Timer
    Friend WithEvents FlapTheJaw As System.Windows.Forms.Timer
    Friend WithEvents Mouth As System.Windows.Forms.PictureBox
    Friend WithEvents Elsa As System.Windows.Forms.PictureBox
    Friend WithEvents SliderMessage As LorlaLor.ctlSlideMessage
End Class
