''' <summary>
''' Opens the main form modally only when the first command-line argument matches a fixed string;
''' otherwise it shows an error and ends the process.
''' </summary>
Public Class clsInicio

    'Punto de inicio...
    Public Shared Sub Main()
        Dim strPassword As String
        Dim Args As String()
        ' Index 0 holds the executable path, so the first real argument is Args(1).
        Args = Environment.GetCommandLineArgs()

        strPassword = "k$2017&uantIffIcador%"
        '------------------------------------------------------
        If Args.Length > 1 AndAlso Args(1) = strPassword Then
            Dim miPrincipal As New frmPrincipal()

            ' Set before ShowDialog so the flag is in place while the form runs.
            miPrincipal.SeInvocaPu = True

            miPrincipal.ShowDialog()
            ' A form shown with ShowDialog is not disposed on close, so this releases it.
            miPrincipal.Dispose()
        Else
            MessageBox.Show("Debe invocar el programa desde precios unitarios de Mellenor. Rectifique.", "Mellenor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End 'Finalizar el programa
        End If
    End Sub

End Class
