<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCheckBoxProbs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCheckBoxProbs))
        Me.add = New System.Windows.Forms.PictureBox()
        Me.subt = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.mult = New System.Windows.Forms.PictureBox()
        CType(Me.add, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'add
        '
        Me.add.BackgroundImage = CType(resources.GetObject("add.BackgroundImage"), System.Drawing.Image)
        Me.add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.add.Location = New System.Drawing.Point(0, -6)
        Me.add.Name = "add"
        Me.add.Size = New System.Drawing.Size(49, 50)
        Me.add.TabIndex = 2
        Me.add.TabStop = False
        '
        'subt
        '
        Me.subt.BackgroundImage = CType(resources.GetObject("subt.BackgroundImage"), System.Drawing.Image)
        Me.subt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subt.Location = New System.Drawing.Point(0, 45)
        Me.subt.Name = "subt"
        Me.subt.Size = New System.Drawing.Size(49, 50)
        Me.subt.TabIndex = 1
        Me.subt.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(55, -6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(373, 175)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'mult
        '
        Me.mult.BackgroundImage = CType(resources.GetObject("mult.BackgroundImage"), System.Drawing.Image)
        Me.mult.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mult.Location = New System.Drawing.Point(0, 95)
        Me.mult.Name = "mult"
        Me.mult.Size = New System.Drawing.Size(49, 50)
        Me.mult.TabIndex = 3
        Me.mult.TabStop = False
        '
        'ctlCheckBoxProbs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.mult)
        Me.Controls.Add(Me.add)
        Me.Controls.Add(Me.subt)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Name = "ctlCheckBoxProbs"
        Me.Size = New System.Drawing.Size(421, 148)
        CType(Me.add, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents subt As System.Windows.Forms.PictureBox
    Friend WithEvents add As System.Windows.Forms.PictureBox
    Friend WithEvents mult As System.Windows.Forms.PictureBox

End Class
