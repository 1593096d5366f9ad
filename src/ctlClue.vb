''' <summary>
''' An empty class: its body declares no members, fields or handlers.
''' </summary>
Public Class ctlClue

End Class
