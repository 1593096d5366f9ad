' Maximizes this form and brings it to the front on load, with double-buffered user painting so
' redraws do not flicker.
Imports System.Drawing.Drawing2D

Public Class frmBlackground

    Private Sub frmBlackground_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'Stops the flickering
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or _
                    ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        ' Applies the style bits just set so they take effect.
        Me.UpdateStyles()

        Me.BringToFront()
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
