''' <summary>
''' Stand-in for Managed DirectX's Audio class, which exists only on Windows. It keeps the
''' members modSound calls, plays nothing and reads no file, so a track never ends on its own.
''' </summary>
Public Class Audio
    Implements System.IDisposable

    Public Event Ending As System.EventHandler

    Public Sub New(ByVal fileName As String, ByVal autoPlay As Boolean)
    End Sub

    ''' <summary>Attenuation in hundredths of a decibel, 0 down to -10000.</summary>
    Public Property Volume As Integer

    ''' <summary>Position in seconds.</summary>
    Public Property CurrentPosition As Double

    ''' <summary>Length in seconds: nothing is loaded, so 0.</summary>
    Public ReadOnly Property Duration As Double
        Get
            Return 0
        End Get
    End Property

    Public Sub Dispose() Implements System.IDisposable.Dispose
    End Sub
End Class
