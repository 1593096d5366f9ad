<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCounter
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
        Me.Millions = New System.Windows.Forms.PictureBox
        Me.HundredThousands = New System.Windows.Forms.PictureBox
        Me.TenThousands = New System.Windows.Forms.PictureBox
        Me.Thousands = New System.Windows.Forms.PictureBox
        Me.Hundreds = New System.Windows.Forms.PictureBox
        Me.Tens = New System.Windows.Forms.PictureBox
        Me.Ones = New System.Windows.Forms.PictureBox
        CType(Me.Millions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HundredThousands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenThousands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Thousands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hundreds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Millions
        '
        Me.Millions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Millions.Dock = System.Windows.Forms.DockStyle.Right
        Me.Millions.Location = New System.Drawing.Point(2, 0)
        Me.Millions.Name = "Millions"
        Me.Millions.Size = New System.Drawing.Size(35, 43)
        Me.Millions.TabIndex = 7
        Me.Millions.TabStop = False
        '
        'HundredThousands
        '
        Me.HundredThousands.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.HundredThousands.Dock = System.Windows.Forms.DockStyle.Right
        Me.HundredThousands.Location = New System.Drawing.Point(37, 0)
        Me.HundredThousands.Name = "HundredThousands"
        Me.HundredThousands.Size = New System.Drawing.Size(35, 43)
        Me.HundredThousands.TabIndex = 6
        Me.HundredThousands.TabStop = False
        '
        'TenThousands
        '
        Me.TenThousands.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TenThousands.Dock = System.Windows.Forms.DockStyle.Right
        Me.TenThousands.Location = New System.Drawing.Point(72, 0)
        Me.TenThousands.Name = "TenThousands"
        Me.TenThousands.Size = New System.Drawing.Size(35, 43)
        Me.TenThousands.TabIndex = 5
        Me.TenThousands.TabStop = False
        '
        'Thousands
        '
        Me.Thousands.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Thousands.Dock = System.Windows.Forms.DockStyle.Right
        Me.Thousands.Location = New System.Drawing.Point(107, 0)
        Me.Thousands.Name = "Thousands"
        Me.Thousands.Size = New System.Drawing.Size(35, 43)
        Me.Thousands.TabIndex = 4
        Me.Thousands.TabStop = False
        '
        'Hundreds
        '
        Me.Hundreds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Hundreds.Dock = System.Windows.Forms.DockStyle.Right
        Me.Hundreds.Location = New System.Drawing.Point(142, 0)
        Me.Hundreds.Name = "Hundreds"
        Me.Hundreds.Size = New System.Drawing.Size(35, 43)
        Me.Hundreds.TabIndex = 3
        Me.Hundreds.TabStop = False
        '
        'Tens
        '
        Me.Tens.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Tens.Dock = System.Windows.Forms.DockStyle.Right
        Me.Tens.Location = New System.Drawing.Point(177, 0)
        Me.Tens.Name = "Tens"
        Me.Tens.Size = New System.Drawing.Size(35, 43)
        Me.Tens.TabIndex = 2
        Me.Tens.TabStop = False
        '
        'Ones
        '
        Me.Ones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Ones.Dock = System.Windows.Forms.DockStyle.Right
        Me.Ones.Location = New System.Drawing.Point(212, 0)
        Me.Ones.Name = "Ones"
        Me.Ones.Size = New System.Drawing.Size(35, 43)
        Me.Ones.TabIndex = 1
        Me.Ones.TabStop = False
        '
        'ctlCounter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Millions)
        Me.Controls.Add(Me.HundredThousands)
        Me.Controls.Add(Me.TenThousands)
        Me.Controls.Add(Me.Thousands)
        Me.Controls.Add(Me.Hundreds)
        Me.Controls.Add(Me.Tens)
        Me.Controls.Add(Me.Ones)
        Me.DoubleBuffered = True
        Me.Name = "ctlCounter"
        Me.Size = New System.Drawing.Size(247, 43)
        CType(Me.Millions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HundredThousands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenThousands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Thousands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hundreds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ones As System.Windows.Forms.PictureBox
    Friend WithEvents Tens As System.Windows.Forms.PictureBox
    Friend WithEvents Hundreds As System.Windows.Forms.PictureBox
    Friend WithEvents Thousands As System.Windows.Forms.PictureBox
    Friend WithEvents TenThousands As System.Windows.Forms.PictureBox
    Friend WithEvents HundredThousands As System.Windows.Forms.PictureBox
    Friend WithEvents Millions As System.Windows.Forms.PictureBox

End Class
