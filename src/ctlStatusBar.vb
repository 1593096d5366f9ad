''' <summary>
''' Mirrors the Progression property as the pixel width of Prog, setting it on load and again on
''' every Counter tick.
''' </summary>
Public Class ctlStatusBar
    Public Property Progression As Integer = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ctlStatusBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Counter.Enabled = True
        Prog.Width = Progression

    End Sub

    Private Sub Counter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Counter.Tick

        Prog.Width = Progression


    End Sub

End Class
