''' <summary>
''' Exposes the progress control's value as an integer, stored and read through its Text string.
''' </summary>
Public Class xFrmProgreso

    Public Property ProgresoBarra() As Integer
        Get
            ' CInt raises an exception when Text is empty or non-numeric.
            Return CInt((xPgBrProgreso.Text))
        End Get
        Set(ByVal value As Integer)
            Me.xPgBrProgreso.Text = CStr(value)
        End Set
    End Property

End Class
