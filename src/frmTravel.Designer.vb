<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTravel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTravel))
        Me.UStoAztec = New System.Windows.Forms.Timer(Me.components)
        Me.AztectoEgypt = New System.Windows.Forms.Timer(Me.components)
        Me.TravelBlips = New System.Windows.Forms.PictureBox
        CType(Me.TravelBlips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UStoAztec
        '
        Me.UStoAztec.Interval = 900
        '
        'AztectoEgypt
        '
        Me.AztectoEgypt.Interval = 900
        '
        'TravelBlips
        '
        Me.TravelBlips.BackColor = System.Drawing.Color.Transparent
        Me.TravelBlips.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TravelBlips.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TravelBlips.Location = New System.Drawing.Point(0, 0)
        Me.TravelBlips.Name = "TravelBlips"
        Me.TravelBlips.Size = New System.Drawing.Size(989, 682)
        Me.TravelBlips.TabIndex = 0
        Me.TravelBlips.TabStop = False
        '
        'frmTravel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.MapScreen
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.TravelBlips)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmTravel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.TravelBlips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TravelBlips As System.Windows.Forms.PictureBox
    Friend WithEvents UStoAztec As System.Windows.Forms.Timer
    Friend WithEvents AztectoEgypt As System.Windows.Forms.Timer
End Class
