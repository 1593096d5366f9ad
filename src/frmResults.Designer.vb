<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResults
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResults))
        Me.btnExit = New System.Windows.Forms.PictureBox()
        Me.CtlSlideMessage1 = New LorlaLor.ctlSlideMessage()
        CType(Me.btnExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImage = My.Resources.btnContinue
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnExit.Location = New System.Drawing.Point(389, 582)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(229, 51)
        Me.btnExit.TabIndex = 16
        Me.btnExit.TabStop = False
        '
        'CtlSlideMessage1
        '
        Me.CtlSlideMessage1.BackColor = System.Drawing.Color.Transparent
        Me.CtlSlideMessage1.Location = New System.Drawing.Point(1, 54)
        Me.CtlSlideMessage1.Name = "CtlSlideMessage1"
        Me.CtlSlideMessage1.Size = New System.Drawing.Size(992, 145)
        Me.CtlSlideMessage1.TabIndex = 25
        '
        'frmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.CtlSlideMessage1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmResults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.btnExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnExit As System.Windows.Forms.PictureBox
    Friend WithEvents CtlSlideMessage1 As LorlaLor.ctlSlideMessage

End Class
