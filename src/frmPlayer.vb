''' <summary>
''' An empty player form with no members or behaviour of its own.
''' </summary>
Public Class frmPlayer

End Class
