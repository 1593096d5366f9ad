' Collects a name and email address and stores them as one row in a SQL Server table through a
' parameterized insert, using the form-level connection, which the Go handler opens and closes. A
' successful insert sets the Registered setting and hands control to the start form. Cancel ends
' the whole application.
Imports System.Data.SqlClient


Public Class frmRegister
    Dim MyConn As New SqlConnection(My.Settings.RegistrationConnectionString)


    ''' <summary>
    ''' End stops the process at once, so no other form is shown after Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End

    End Sub
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        ' Only the email box is required; empty name boxes are still inserted, as empty strings.
        If txtEmail.Text <> "" Then

            Try
                Dim MyStringCommand As SqlCommand  '* Sql inserting command 

                MyConn.Open()   '* open the connection
                MyStringCommand = New SqlCommand("INSERT INTO LorlaLorRegistration " & _
                                  "(FirstName, MiddleInitial, LastName, EmailAddress) " & _
                                  "VALUES (@FirstName, @MiddleInitial, @LastName, @EmailAddress)", MyConn)
                ' Values travel as parameters, so quotes typed into the boxes cannot change the
                ' SQL text.
                MyStringCommand.Parameters.AddWithValue("@FirstName", txtFirst.Text)
                MyStringCommand.Parameters.AddWithValue("@MiddleInitial", txtMiddle.Text)
                MyStringCommand.Parameters.AddWithValue("@LastName", txtLast.Text)
                MyStringCommand.Parameters.AddWithValue("@EmailAddress", txtEmail.Text)
                MyStringCommand.ExecuteNonQuery()
                MyConn.Close()
            Catch sqlex As SqlException '* error handling
                ' Exit Sub keeps this form open and leaves Registered unset, so the user can try
                ' again.
                MessageBox.Show(sqlex.ErrorCode & sqlex.Message)
                Exit Sub
            End Try

            My.Settings.Registered = True
            ' The start form is shown before this form closes, so a window is on screen throughout
            ' the switch.
            Me.Visible = False
            frmStart.Show()
            Me.Close()
        Else

            MsgBox("You must enter an email address to continue.", MsgBoxStyle.Exclamation, "Elsa's Math Adventures")
            ' Focus goes back to the email box so the user can type straight away.
            txtEmail.Select()
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i As Integer = 0
        ' The bounds are inclusive, so this loop appends 151 lines, each holding three
        ' RandomString results requested at lengths 12, 6 and 6.
        For i = 0 To 150
            Dim CC As String = RandomString(12)
            Dim MM As String = RandomString(6)
            Dim HH As String = RandomString(6)

            TextBox4.Text = TextBox4.Text & vbNewLine & CC & " " & MM & " " & HH

        Next i

    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        OpenInViewer("http://mathadventures.example/support.aspx")
    End Sub

End Class
