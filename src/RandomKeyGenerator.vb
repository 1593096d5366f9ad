''' <summary>
''' Makes keys of KeyChars characters, each drawn at random from KeyLetters and KeyNumbers.
''' </summary>
Public Class RandomKeyGenerator
    Public KeyLetters As String = Nothing
    Public KeyNumbers As String = Nothing
    Public KeyChars As Integer = 0

    ''' <summary>
    ''' One generator shared by every instance, so keys made in quick succession differ.
    ''' </summary>
    Private Shared Randomer As New Random

    Public Function Generate() As String
        Dim AllowedChars As String = KeyLetters & KeyNumbers
        Dim Key As New System.Text.StringBuilder
        For i As Integer = 1 To KeyChars
            Key.Append(AllowedChars.Chars(Randomer.Next(AllowedChars.Length)))
        Next
        Return Key.ToString
    End Function
End Class
