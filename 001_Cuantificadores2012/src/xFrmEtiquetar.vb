''' <summary>
''' Tags the objects the user picks in the CAD: each gets the template's xdata with the sequence
''' (advancing) in element 5 and the tag in element 6, the layout Cuantificar reads back.
''' </summary>
Public Class xFrmEtiquetar
    Private mSistema As String
    Private mAutocadApp As Object
    Private mData As Object
    Private mDataType As Object

    Public WriteOnly Property Sistema() As String
        Set(value As String)
            mSistema = value
        End Set
    End Property

    Public WriteOnly Property Objeto_Autocad() As Object
        Set(value As Object)
            mAutocadApp = value
        End Set
    End Property

    Public WriteOnly Property Datos() As Object
        Set(value As Object)
            mData = value
        End Set
    End Property

    Public WriteOnly Property Tipo_Dato() As Object
        Set(value As Object)
            mDataType = value
        End Set
    End Property

    ' Obra, Maestro and the CAD kind come from the caller too; tagging needs none of them.
    Public WriteOnly Property Obra() As String
        Set(value As String)
        End Set
    End Property

    Public WriteOnly Property Maestro() As String
        Set(value As String)
        End Set
    End Property

    Public WriteOnly Property TipodeCad() As Integer
        Set(value As Integer)
        End Set
    End Property

    Private Sub xBtnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnSeleccionar.Click
        Dim Secuencia As Integer, Seleccion As Object = Nothing, Valores As Object
        If xTxtEtiqueta.Text.Trim.Length = 0 Or Not Integer.TryParse(xTxtSecuencial.Text, Secuencia) Then
            MessageBox.Show("Escriba la etiqueta y el secuencial inicial (un número).", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            AppActivate(mAutocadApp.Caption)
            Seleccion = mAutocadApp.ActiveDocument.SelectionSets.Add("etiquetar")
            Seleccion.SelectOnScreen()
            For I As Integer = 0 To Seleccion.Count - 1
                Valores = mData.Clone()
                Valores(5) = Convert.ChangeType(Secuencia, Valores(5).GetType)
                Valores(6) = xTxtEtiqueta.Text.Trim
                Seleccion.Item(I).SetXData(mDataType, Valores)
                Secuencia += 1
            Next
            xTxtSecuencial.Text = Secuencia.ToString
            MessageBox.Show("Objetos etiquetados: " & Seleccion.Count, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al etiquetar el plano: " & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The set is removed so the next pick, here or in Cuantificar, can add it again.
            If Seleccion IsNot Nothing Then Seleccion.Delete()
        End Try
        Me.Activate()
    End Sub

End Class
