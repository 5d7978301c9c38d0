' STAND-IN for two members of the VB runtime (Microsoft.VisualBasic.Interaction) that fail under
' Mono: GetObject with no path (there is no running-object table: error 429) and AppActivate(title).
' Compiled into Cuantificadores2012 (see its .vbproj), in the program's root namespace, so the
' program's own unqualified calls reach these before Interaction's, without changing any call.
' GetObject(, class) gives the one running instance of that class, made once through CreateObject
' (which finds a class beside the program by its ProgId); an instance that has quit (it no longer
' answers its Name) is forgotten, and when the class is not running CreateObject's error stands.
' AppActivate brings forward this program's open window with that title. Anything else is handed
' on to the runtime.
Module Interaccion
    Private ReadOnly Activos As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If Not String.IsNullOrEmpty(PathName) OrElse String.IsNullOrEmpty([Class]) Then
            Return Interaction.GetObject(PathName, [Class])
        End If
        Dim Instancia As Object = Nothing
        If Activos.TryGetValue([Class], Instancia) Then
            Try
                Dim Nombre As Object = Instancia.Name
                Return Instancia
            Catch ex As Exception
                Activos.Remove([Class])
            End Try
        End If
        Instancia = CreateObject([Class])
        Activos([Class]) = Instancia
        Return Instancia
    End Function

    Public Sub AppActivate(ByVal Title As String)
        For Each Ventana As Form In Application.OpenForms
            If String.Equals(Ventana.Text, Title, StringComparison.OrdinalIgnoreCase) Then
                Ventana.Activate()
                Exit Sub
            End If
        Next
        Interaction.AppActivate(Title)
    End Sub
End Module
