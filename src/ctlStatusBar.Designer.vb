<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStatusBar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlStatusBar))
        Me.Prog = New System.Windows.Forms.Label()
        Me.Counter = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Prog
        '
        Me.Prog.BackColor = System.Drawing.Color.Green
        Me.Prog.Location = New System.Drawing.Point(13, 12)
        Me.Prog.Name = "Prog"
        Me.Prog.Size = New System.Drawing.Size(0, 30)
        Me.Prog.TabIndex = 1
        '
        'ctlStatusBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.Prog)
        Me.DoubleBuffered = True
        Me.Name = "ctlStatusBar"
        Me.Size = New System.Drawing.Size(360, 54)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Prog As System.Windows.Forms.Label
    Friend WithEvents Counter As System.Windows.Forms.Timer

End Class
