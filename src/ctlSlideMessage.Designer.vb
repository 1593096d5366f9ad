<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSlideMessage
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
        Me.Slider = New System.Windows.Forms.Timer(Me.components)
        Me.ReturnSlider = New System.Windows.Forms.Timer(Me.components)
        Me.Popup = New System.Windows.Forms.Timer(Me.components)
        Me.PopupGoAway = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Slider
        '
        Me.Slider.Interval = 10
        '
        'ReturnSlider
        '
        Me.ReturnSlider.Interval = 5000
        '
        'Popup
        '
        Me.Popup.Interval = 10
        '
        'PopupGoAway
        '
        Me.PopupGoAway.Interval = 5000
        '
        'ctlSlideMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Name = "ctlSlideMessage"
        Me.Size = New System.Drawing.Size(718, 109)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Slider As System.Windows.Forms.Timer
    Friend WithEvents ReturnSlider As System.Windows.Forms.Timer
    Friend WithEvents Popup As System.Windows.Forms.Timer
    Friend WithEvents PopupGoAway As System.Windows.Forms.Timer

End Class
