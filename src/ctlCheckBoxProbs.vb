''' <summary>
''' Three picture toggles that set the public Addition, Subtraction and Multiplication flags. Each
''' click flips one flag and swaps its check_on/check_off image.
''' </summary>
Public Class ctlCheckBoxProbs
    Public Property Addition As Boolean = False
    Public Property Subtraction As Boolean = False
    Public Property Multiplication As Boolean = False
    ''' <summary>
    ''' Flag and picture change together only through these click handlers.
    ''' </summary>
    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        If Addition Then
            add.BackgroundImage = My.Resources.check_off
            Addition = False
        Else
            Addition = True
            add.BackgroundImage = My.Resources.check_on
        End If

    End Sub
    Private Sub ctlCheckBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Load shows all three as off without reading the properties, so a flag set to True before
        ' loading is not shown until a click. Setting a property in code never changes its
        ' picture.
        add.BackgroundImage = My.Resources.check_off
        subt.BackgroundImage = My.Resources.check_off
        mult.BackgroundImage = My.Resources.check_off

    End Sub
    Private Sub subt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subt.Click
        If Subtraction Then
            subt.BackgroundImage = My.Resources.check_off
            Subtraction = False
        Else
            Subtraction = True
            subt.BackgroundImage = My.Resources.check_on
        End If
    End Sub

    Private Sub mult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mult.Click
        If Multiplication Then
            mult.BackgroundImage = My.Resources.check_off
            Multiplication = False
        Else
            Multiplication = True
            mult.BackgroundImage = My.Resources.check_on
        End If
    End Sub

End Class
