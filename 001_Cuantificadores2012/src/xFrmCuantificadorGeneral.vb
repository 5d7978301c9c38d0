' Connects by COM late binding to a running CAD application, reads the label data attached to
' drawing entities, and totals a quantity per label: area, length, volume, piece count or text. A
' connect button fills the application, document and model-space references and reads a template's
' extended data; only then are the other controls enabled. The quantify button asks at the CAD
' command line what to measure and filters the entities by visible layer and valid label prefix.
' It fills three dictionaries keyed by label and by object id, which the detail grid and the Excel
' export both read. mTipoCad records which connect button was used, and it decides how entities
' are selected and how text labels are read.
Imports DevExpress.XtraGrid.Views.Grid
Public Class xFrmCuantificadorGeneral
    Private objConectarCad As New clsConectarCad
    ''' <summary>
    ''' True between a successful connect and a disconnect; both connect handlers refuse to run
    ''' again while it is set.
    ''' </summary>
    Private mConectado As Boolean
    ''' <summary>
    ''' Set on the first successful connect and never cleared, so the ZaldeLix handler reads its
    ''' template only once per form instance.
    ''' </summary>
    Private mAbrioModelo As Boolean
    Private Demo As String = "P"
    Private mAutoDoc As Object
    Private mAutoModel As Object
    Private mAutocadApp As Object
    ''' <summary>
    ''' mDataType and mData hold the extended data read from the first model-space entity of the
    ''' template drawing, passed unchanged to the labelling form.
    ''' </summary>
    Private mDataType As Object
    Private mData As Object
    ''' <summary>
    ''' 0 after the Autocad connect button, 1 after the ZaldeLix one; it selects how the
    ''' whole-drawing selection and text labels are obtained.
    ''' </summary>
    Private mTipoCad As Integer
    ''' <summary>
    ''' Label to (object id to measured value); its inner count is the "NoObjetos" shown in the
    ''' summary.
    ''' </summary>
    Private mDicDetalle As Dictionary(Of String, Dictionary(Of Long, Double))
    ''' <summary>
    ''' Label to its total: a running numeric sum, or for text labels the text of the last object
    ''' read.
    ''' </summary>
    Private mDicResumen As Dictionary(Of String, Object)
    ''' <summary>
    ''' Object id to the sequence string read from that object's extended data, shown combined with
    ''' the label's name part.
    ''' </summary>
    Private mSecuencial As Dictionary(Of Long, String)
    ''' <summary>
    ''' Used as a set of the names of layers that are switched on; the values are always empty
    ''' strings.
    ''' </summary>
    Private mLayers As Dictionary(Of String, String)
    ''' <summary>
    ''' Sequence of the object most recently read by ObtenerUnaEtiqueta; valid only straight after
    ''' that call.
    ''' </summary>
    Private mSecuen As String
    Private mObra As String
    Private mMaestro As String
    Private ObjExcell As Object
    Private ObjetoTexto As Object
    ''' <summary>
    ''' Culture in effect before the Excel export switched the thread to en-US, restored when the
    ''' export ends.
    ''' </summary>
    Private oldCI As System.Globalization.CultureInfo
    Private mSistema As String

    ''' <summary>
    ''' Caption used for every message box of this form, and passed on to the labelling form.
    ''' </summary>
    Public WriteOnly Property Sistema() As String
        Set(value As String)
            mSistema = value
        End Set
    End Property

    ''' <summary>
    ''' Starts with only the connect buttons usable and creates the dictionaries that every later
    ''' handler clears and refills.
    ''' </summary>
    Private Sub xFrmCuantificar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HabilitaControles(False)
        mDicResumen = New Dictionary(Of String, Object)
        mDicDetalle = New Dictionary(Of String, Dictionary(Of Long, Double))
        mSecuencial = New Dictionary(Of Long, String)
        mLayers = New Dictionary(Of String, String)
    End Sub

    Private Sub xBtnConectarConAutocad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnConectarConAutocad.Click
        Try
            If mConectado = True Then
                MessageBox.Show("Ya se encuentra conectado a Autocad", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                'Conectamos con Autocad
                Try
                    ' ConectarCad returns the application object through its ByRef argument; the
                    ' document and model-space references are derived from it.
                    If objConectarCad.ConectarCad(mAutocadApp) = True Then

                        mAutoDoc = mAutocadApp.ActiveDocument
                        mAutoModel = mAutoDoc.ModelSpace
                        Me.Text = "Mellenor Cuantificador General - " + mAutoDoc.Name
                        mConectado = True
                        ' Runs after mConectado is already True; if the template read throws, the
                        ' inner Catch resets mConectado to False, but the window title has already
                        ' changed.
                        ObtenerDatosPlanoDomi()

                        HabilitaControles(True)
                        mAbrioModelo = True
                        ' Marks the plain CAD path, which uses named selection sets and reads text
                        ' labels through textstring.
                        mTipoCad = 0
                        Me.Activate()

                    Else
                        MessageBox.Show("Ocurrió un error al intentar conectarse a Autocad: " & vbCrLf & _
                                      "-Verifique que Autocad este abierto" & vbCrLf & _
                                      "-Verifique que tenga abierto un archivo", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Ocurrió un error al intentar conectarse a Autocad: " & vbCrLf & _
                                                     "-Verifique que Autocad este abierto" & vbCrLf & _
                                                     "-Verifique que tenga abierto un archivo" & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    mConectado = False
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error en BtnConectar_Click: " & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub xBtnConectarConZaldelix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnConectarConZaldelix.Click
        Dim objDatos As New DllEtiquetaZaldelixNet.ClsEtiquetar
        Try
            If mConectado = True Then
                MessageBox.Show("Ya se encuentra conectado.", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                'Conectamos con Zaldelix
                Try
                    ' On success mAutocadApp holds the attached host; on failure it may still hold
                    ' whatever GetObject returned last.
                    If ConectarZCad(mAutocadApp) = True Then

                        mAutoDoc = mAutocadApp.ActiveDocument
                        mAutoModel = mAutoDoc.ModelSpace
                        Me.Text = "Mellenor Cuantificador General - " + mAutoDoc.Name
                        mConectado = True
                        ' The ZaldeLix template is read only on the first connection, because
                        ' mAbrioModelo is never reset on disconnect.
                        If mAbrioModelo = False Then
                            Obtener_Etiqueta_planoz()
                        End If
                        xBtnConectarConZaldelix.Enabled = False
                        HabilitaControles(True)
                        xBtnConectarConAutocad.Enabled = False
                        xBtnConectarConZaldelix.Enabled = False
                        mAbrioModelo = True
                        ' The helper is told which application to work on after the template
                        ' drawing has been closed and the active document restored.
                        objDatos.activa_plano(mAutocadApp)
                        objDatos = Nothing
                        ' Marks the ZaldeLix path, which selects through the helper class and
                        ' reads text labels with ObtenTexto.
                        mTipoCad = 1
                        Me.Activate()
                        Application.DoEvents()
                    Else
                        MessageBox.Show("Ocurrió un error al intentar conectarse a Zaldelix: " & vbCrLf & _
                               "-Verifique que ZaldeLix sea una version 2009" & vbCrLf & _
                              "-Verifique que ZaldeLix este abierto" & vbCrLf & _
                           "-Verifique que tenga abierto un archivo", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                Catch ex As Exception
                    MessageBox.Show("Ocurrió un error al intentar conectarse a Zaldelix: " & vbCrLf & _
                                    "-Verifique que ZaldeLix sea una version 2009" & vbCrLf & _
                                   "-Verifique que ZaldeLix este abierto" & vbCrLf & _
                                "-Verifique que tenga abierto un archivo2" & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    mConectado = False
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error en BtnConectar_Click: " & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Cleans the drawing's selection sets before releasing the COM references, because LimpiaPlano
    ''' needs mAutoDoc; its errors are ignored so that disconnect always finishes.
    ''' </summary>
    Private Sub xBtnDesconectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnDesconectar.Click
        Try
            If mConectado = True Then

                Try
                    LimpiaPlano()
                Catch
                End Try

                mAutocadApp = Nothing
                mAutoDoc = Nothing
                mAutoModel = Nothing
                mConectado = False
                ' Only the summary and detail dictionaries are emptied here; mSecuencial and
                ' mLayers are cleared at the start of the next quantification.
                mDicResumen.Clear()
                mDicDetalle.Clear()
                Me.GridResumen.DataSource = Nothing
                Me.GridDetalle.DataSource = Nothing
                Me.Text = "Mellenor Cuantificador General"

                HabilitaControles(False)
            End If
        Catch ex As Exception
            MessageBox.Show("Error en BtnDesconectar_Click: " & ex.Message, mSistema, MessageBoxButtons.OK)
        End Try
        HabilitaControles(False)
    End Sub

    ''' <summary>
    ''' Hands the live connection and the template data to the labelling form and hides this form
    ''' while that one is open modally.
    ''' </summary>
    Private Sub xBtnEtiquetarPlano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnEtiquetarPlano.Click
        Dim TipoCad As Integer
        Try
            Dim frm As New xFrmEtiquetar

            frm.Sistema = mSistema

            ' The labelling form works on the same CAD application object, so it must be opened
            ' only while connected; the button is enabled only then.
            frm.Objeto_Autocad = mAutocadApp
            frm.Datos = mData
            frm.Tipo_Dato = mDataType
            frm.Obra = mObra
            frm.Maestro = mMaestro
            frm.TipodeCad = mTipoCad

            Me.Hide()
            frm.ShowDialog()
            Me.Show()

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error en BtnEtiquetar_Click: " & TipoCad.ToString & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Quantifies the drawing in four stages: prompt, selection, per-entity accumulation into the
    ''' dictionaries, then the summary table. Each stage depends on the state left by the one before
    ''' it.
    ''' </summary>
    Private Sub xBtnCuantificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnCuantificar.Click
        Dim dtResumen As New DataTable
        Dim Columna As DataColumn, Renglon As DataRow
        Dim I As Integer, SeleccionContado As Long, Obj As Object
        Dim Condicion1, Condicion2 As Boolean
        Dim Opcion, LayerNom As String, Selecc As Object = Nothing
        Dim Entity As Integer, Etiqueta As String
        Dim objDatos As New DllEtiquetaZaldelixNet.ClsEtiquetar
        Dim objFrmProgreso As xFrmProgreso = Nothing

        Try
            Condicion1 = False
            Condicion2 = False
            ' All three dictionaries are emptied first, so one run never mixes with totals from
            ' the previous one.
            mDicResumen.Clear()
            mDicDetalle.Clear()
            mSecuencial.Clear()

            VerificaMaximizado()
            ' Removes existing selection sets so that the fixed name "seleccion" can be added
            ' again below.
            LimpiaPlano()

            ' Brings the CAD window to the front so that the user can answer the command-line
            ' prompt that follows.
            AppActivate(mAutocadApp.Caption)
            ' Only "P"/"p" or "S"/"s" are accepted; any other reply leaves both flags False, so
            ' nothing is selected and the invalid-option message clears the grids.
            Opcion = mAutoDoc.Utility.GetString(False, "¿Qué desea cuantificar? [Plano completo/Seleccionar]")
            If (Opcion = "P" Or Opcion = "p") Then
                Condicion2 = True
                If mTipoCad = 0 Then
                    Selecc = mAutoDoc.SelectionSets.add("seleccion")
                    Selecc.select(5)
                ElseIf mTipoCad = 1 Then
                    ' On the ZaldeLix path the whole-drawing selection comes from the helper class
                    ' instead of a named selection set.
                    Selecc = (New EtiquetaZaldelix2011.ClsInicio).SeleccionaTodo(mAutoDoc)
                End If
                Condicion1 = True
            End If

            If (Opcion = "s" Or Opcion = "S") Then
                Condicion2 = True
                Selecc = Selecciona()
                Condicion1 = True
            End If
            ' Condicion1 and Condicion2 are set together in both branches, so the summary is built
            ' exactly when a valid option was typed.
            If (Condicion1 = True) Then

                objFrmProgreso = New xFrmProgreso
                Me.Hide()
                objFrmProgreso.Show()
                objFrmProgreso.ProgresoBarra = 0
                objFrmProgreso.Activate()
                ' The visible layers are taken at this moment, so only entities on layers that are
                ' switched on are counted.
                Layers_activos()

                Dim Select_count As Integer = Selecc.count
                ' The bar reaches 100 on the last item; for example, with 5 items and I = 2 it
                ' shows CInt(100 / 4 * 2) = 50. A single item shows 100 at once.
                For I = 0 To Select_count - 1
                    If Select_count > 1 Then
                        objFrmProgreso.ProgresoBarra = CInt((100 / (Select_count - 1)) * I)
                    Else
                        objFrmProgreso.ProgresoBarra = CInt((100 / Select_count))
                    End If
                    Application.DoEvents()
                    LayerNom = Selecc.item(I).Layer.ToString
                    ' An entity on a layer that is off, or on a layer not in the collection, is
                    ' skipped entirely.
                    If mLayers.ContainsKey(LayerNom) Then
                        ' ObtenerUnaEtiqueta also sets mSecuen as a side effect, so every
                        ' mSecuencial.Add below must run after this call and before the next one.
                        Etiqueta = ObtenerUnaEtiqueta(Selecc.item(I))
                        If Etiqueta.Trim.Length > 0 Then
                            ' Entities without extended data return an empty label and are
                            ' skipped. So are labels whose prefix is not one of A-, L-, V-, P-, T-
                            ' or their U-prefixed forms.
                            If ValidaEtiqueta(Etiqueta) Then
                                ' A new label starts with an empty detail map and a summary value
                                ' of 0, so the += below always has a starting value.
                                If Not (mDicDetalle.ContainsKey(Etiqueta)) Then
                                    mDicDetalle.Add(Etiqueta, New Dictionary(Of Long, Double))
                                    mDicResumen.Add(Etiqueta, 0)
                                End If

                                Entity = Selecc.item(I).entitytype
                                SeleccionContado = Selecc.item(I).objectid
                                If mTipoCad = 0 Then
                                    ' On the plain CAD path only entity types 20 and 32 carrying a
                                    ' T- or UT- label give text. A text-prefixed label on any
                                    ' other entity is summed; ValorObjeto returns 1 for it, so it
                                    ' counts as one piece.
                                    If (Entity = 20 Or Entity = 32) And (Mid(Etiqueta, 1, 2) = "T-" Or Mid(Etiqueta, 1, 3) = "UT-") Then
                                        ' A text label keeps only the text of the last object
                                        ' read; its detail entries still hold 1 per object.
                                        mDicResumen(Etiqueta) = Selecc.item(I).textstring
                                        mDicDetalle(Etiqueta).Add(SeleccionContado, ValorObjeto(Selecc.item(I), Etiqueta))
                                        mSecuencial.Add(SeleccionContado, mSecuen)
                                    Else
                                        Obj = ValorObjeto(Selecc.item(I), Etiqueta)
                                        ' Adds a Double to the boxed value; for example, two L-
                                        ' lines of 3.5 and 2.0 give a total of 5.5.
                                        mDicResumen(Etiqueta) += Obj
                                        mDicDetalle(Etiqueta).Add(SeleccionContado, Obj)
                                        mSecuencial.Add(SeleccionContado, mSecuen)
                                    End If
                                Else 'Zaldelix
                                    If (Mid(Etiqueta, 1, 2) = "T-" Or Mid(Etiqueta, 1, 3) = "UT-") Then
                                        mDicResumen(Etiqueta) = objDatos.ObtenTexto(Selecc.item(I))
                                        ' The value returned by ObtenTexto is stored as its string
                                        ' form, so the summary holds text, not the returned
                                        ' object.
                                        mDicResumen(Etiqueta) = mDicResumen(Etiqueta).ToString
                                        mDicDetalle(Etiqueta).Add(SeleccionContado, ValorObjeto(Selecc.item(I), Etiqueta))
                                        mSecuencial.Add(SeleccionContado, mSecuen)
                                    Else
                                        Obj = ValorObjeto(Selecc.item(I), Etiqueta)
                                        mDicResumen(Etiqueta) += Obj
                                        mDicDetalle(Etiqueta).Add(SeleccionContado, Obj)
                                        mSecuencial.Add(SeleccionContado, mSecuen)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
                ' The progress form is closed before the summary table is built; the Catch closes
                ' it as well if the loop throws.
                objFrmProgreso.Close()

                Columna = New DataColumn("Nombre", Type.GetType("System.String"))
                dtResumen.Columns.Add(Columna)
                Columna = Nothing

                ' "Cantidad" is a string column because it has to hold both numeric totals and the
                ' text of T- labels.
                Columna = New DataColumn("Cantidad", Type.GetType("System.String"))
                dtResumen.Columns.Add(Columna)
                Columna = Nothing

                Columna = New DataColumn("NoObjetos", Type.GetType("System.Int32"))
                dtResumen.Columns.Add(Columna)
                Columna = Nothing

                ' Keys are listed in the order the labels were first found, which is also the
                ' order the Excel export writes them.
                For Each x In mDicResumen.Keys
                    Renglon = dtResumen.NewRow
                    Renglon("Nombre") = x
                    Renglon("Cantidad") = mDicResumen.Item(x)
                    Renglon("NoObjetos") = mDicDetalle.Item(x).Count
                    dtResumen.Rows.Add(Renglon)
                    Renglon = Nothing
                Next
                Me.GridResumen.DataSource = dtResumen
                ' Fills the detail grid for whichever summary row is focused after the rebinding.
                MostrarDetalle()
            End If

            ' After a successful run the success message also shows when no entity qualified; the
            ' summary grid is then empty.
            If Condicion2 Then
                MessageBox.Show("Se ha cuantificado exitosamente!", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("La opcion que tecleo no es valida.", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.GridResumen.DataSource = Nothing
                Me.GridDetalle.DataSource = Nothing
            End If
            Me.Activate()
            Application.DoEvents()

        Catch ex As Exception
            If objFrmProgreso IsNot Nothing Then
                objFrmProgreso.Close()
            End If
            MessageBox.Show("No se ha podido cuantificar, intente de nuevo" & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Show()
        End Try
        ' Only the plain CAD path leaves a named selection set behind, so only that path cleans it
        ' up after the run.
        If mTipoCad = 0 Then
            LimpiaPlano()
        End If
    End Sub

    ''' <summary>
    ''' Writes the summary grid to columns 1–3 and every detail entry to columns 5–7 of the sheet
    ''' "CuantificadorResumen". The sheet must be in a workbook of an Excel instance that is already
    ''' running.
    ''' </summary>
    Private Sub xBtnEnviarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xBtnEnviarAExcel.Click

        Try
            Dim I, Ren, Col As Integer, NoFilas As Double, NoObjetos As Integer, Decimales As Integer
            Dim IndSelecc As Integer, Valor As Object, Etiqueta As String
            Dim dtvRes As DataView, drvRes As DataRowView
            Dim ObjFrmProgreso As New xFrmProgreso
            Dim Secuencial As String, Porcentaje As Integer

            oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
            ' The thread culture is en-US for the whole export; both exits below (the early Exit
            ' Sub and the end of the method) put the saved culture back.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            Try
                ' GetObject with no path attaches only to an Excel that is already running; if
                ' none is running, the export stops here.
                ObjExcell = GetObject(, "excel.application")
            Catch ex As Exception
                MessageBox.Show("Error al tratar de cargar el documento de excel." & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                System.Threading.Thread.CurrentThread.CurrentCulture = oldCI
                Exit Sub
            End Try

            ' ExisteHojaExcel also activates the sheet, so the cells written below go to it.
            If ExisteHojaExcel(ObjExcell, "CuantificadorResumen") Then

                Try
                    ObjExcell.worksheets("CuantificadorResumen").activate()
                    Col = 1
                    Ren = 1

                    ' Index 0, 1 and 2 give 0, 2 and 4 decimals; with no selection (index -1)
                    ' Decimales keeps its default of 0.
                    Select Case xCmbPrecision.SelectedIndex
                        Case Is = 0
                            Decimales = 0
                        Case Is = 1
                            Decimales = 2
                        Case Is = 2
                            Decimales = 4
                    End Select

                    ObjExcell.cells(Ren, Col).value = "Nombre"
                    ObjExcell.cells(Ren, Col + 1).value = "Cantidad"
                    ObjExcell.cells(Ren, Col + 2).value = "No. de Objetos"

                    Ren += 1

                    ' Reads the DataTable bound to the summary grid through its DefaultView, so
                    ' the rows follow the table's order, not any sorting done in the grid.
                    dtvRes = CType(GridResumen.DataSource, DataTable).DefaultView
                    ObjFrmProgreso.Show()
                    ObjFrmProgreso.ProgresoBarra = 0
                    ObjFrmProgreso.Activate()
                    ' The bar is split into two halves: one step per summary row, then one step
                    ' per label in the detail part. For example, 3 labels give NoFilas = 6, and
                    ' the sixth step shows 100.
                    NoFilas = (dtvRes.Count * 2)
                    Porcentaje = 1

                    For I = 0 To dtvRes.Count - 1
                        ObjFrmProgreso.ProgresoBarra = CInt((100 / NoFilas) * Porcentaje)
                        Application.DoEvents()
                        drvRes = dtvRes.Item(I)
                        Etiqueta = drvRes.Item("Nombre").ToString
                        If IsNumeric(drvRes.Item("Cantidad")) Then
                            ' The small addend makes values that sit just below a rounding
                            ' midpoint round upward. For example, 2.345 (stored as 2.34499…)
                            ' becomes 2.3450001 and rounds to 2.35 with 2 decimals.
                            Valor = Math.Round(CDbl(drvRes.Item("Cantidad")) + 0.0000001, Decimales)
                        Else
                            ' Non-numeric quantities, i.e. the text of T- labels, are written
                            ' unchanged.
                            Valor = drvRes.Item("Cantidad")
                        End If
                        NoObjetos = CInt(drvRes.Item("NoObjetos"))
                        escribe_excel_resumen(Etiqueta, Valor, NoObjetos, Ren, Col)
                        Ren += 1
                        Porcentaje += 1
                    Next

                    ' The detail block starts again at row 1, four columns to the right of the
                    ' summary block.
                    Ren = 1
                    Col = 5

                    ObjExcell.cells(Ren, Col).value = "Etiqueta"
                    ObjExcell.cells(Ren, Col + 1).value = "Etiqueta en plano"
                    ObjExcell.cells(Ren, Col + 2).value = "Cantidad"
                    Ren += 1

                    ' The detail part comes from the dictionaries rather than the grid, so it
                    ' covers every label found in the last run.
                    For Each x In mDicResumen.Keys
                        IndSelecc = 1
                        For Each a As String In mDicDetalle(x).Keys
                            Etiqueta = x
                            ' The sequence cell is always built as name part, dash, sequence. For
                            ' example, label "L-MURO" with sequence "7" gives "MURO-7", and an
                            ' empty sequence gives "MURO-".
                            Secuencial = Quitatipo(x) & "-" & mSecuencial(a)
                            Valor = mDicDetalle(x).Item(a)
                            If IsNumeric(Valor) Then
                                Valor = Math.Round(CDbl(Valor) + 0.0000001, Decimales)
                            End If
                            escribe_excel_detalle(Etiqueta, Secuencial, Valor, Ren, Col)
                            Ren += 1
                            IndSelecc += 1
                        Next
                        ObjFrmProgreso.ProgresoBarra = CInt((100 / NoFilas) * Porcentaje)
                        Porcentaje += 1
                    Next

                    MessageBox.Show("Los datos han sido enviados satisfactoriamente.", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ObjFrmProgreso.Close()
                Catch ex As Exception
                    ObjFrmProgreso.Close()
                    MessageBox.Show("Error al intentar cargar hoja" & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            Else
                MessageBox.Show("La hoja de CuantificadorResumen no existe, necesita crearla.", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.Activate()

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error en BtnEnviarExcel_Click: " & vbCrLf & ex.Message, mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        System.Threading.Thread.CurrentThread.CurrentCulture = oldCI
    End Sub

    ''' <summary>
    ''' KeyDown, KeyUp and RowClick all rebuild the detail grid, so it follows the focused summary
    ''' row when it is moved by keyboard or by mouse.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        MostrarDetalle()
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        MostrarDetalle()
    End Sub

    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As RowClickEventArgs) Handles GridView1.RowClick
        MostrarDetalle()
    End Sub

    ''' <summary>
    ''' Puts the form in one of two states: connected (working buttons, grids and precision on,
    ''' connect buttons off) or disconnected (the reverse).
    ''' </summary>
    Private Sub HabilitaControles(ByVal Valor As Boolean)
        Me.xBtnDesconectar.Enabled = Valor
        Me.xBtnEtiquetarPlano.Enabled = Valor
        Me.xBtnCuantificar.Enabled = Valor
        Me.xBtnConectarConAutocad.Enabled = Not Valor
        Me.xBtnConectarConZaldelix.Enabled = Not Valor
        Me.xBtnEnviarAExcel.Enabled = Valor
        Me.SplitContenedorGrids.Enabled = Valor
        Me.xCmbPrecision.Enabled = Valor
        Me.xLblPrecision.Enabled = Valor
    End Sub

    ''' <summary>
    ''' Writes one detail row (label, sequence string, value) into three cells side by side,
    ''' starting at the given row and column.
    ''' </summary>
    Private Sub escribe_excel_detalle(ByVal Nombre As String, ByVal secuecial As String, ByVal valor As Object, ByVal Fila As Integer, ByVal Columna As Integer)

        ObjExcell.cells(Fila, Columna).value = Nombre
        ObjExcell.cells(Fila, Columna + 1).value = secuecial
        ObjExcell.cells(Fila, Columna + 2).value = valor

    End Sub

    ''' <summary>
    ''' Writes one summary row (label, value, object count) into three cells side by side, starting
    ''' at the given row and column.
    ''' </summary>
    Private Sub escribe_excel_resumen(ByVal Nombre As String, ByVal Valor As Object, ByVal NoObjetos As Integer, ByVal Fila As Integer, ByVal Columna As Integer)

        ObjExcell.cells(Fila, Columna).value = Nombre
        ObjExcell.cells(Fila, Columna + 1).value = Valor
        ObjExcell.cells(Fila, Columna + 2).value = NoObjetos

    End Sub

    ''' <summary>
    ''' A sheet counts as existing when activating it by name does not throw; as a side effect, that
    ''' sheet is left active.
    ''' </summary>
    Private Function ExisteHojaExcel(ByRef ObjExcel As Object, ByVal NombreHoja As String) As Boolean
        Try
            ObjExcel.worksheets(NombreHoja).activate()
            ExisteHojaExcel = True
        Catch ex As Exception
            ExisteHojaExcel = False
        End Try
    End Function

    ''' <summary>
    ''' Opens the template drawing "ModeloAt.dwg" from the program folder and reads the extended
    ''' data of its first model-space entity into mDataType and mData. It then closes the template
    ''' and reattaches to the user's active document.
    ''' </summary>
    Private Sub ObtenerDatosPlanoDomi()
        Try
            mAutocadApp.application.documents.open(Application.StartupPath & "\ModeloAt.dwg")
            mAutoDoc = mAutocadApp.activedocument
            mAutoModel = mAutoDoc.modelspace


            ' The first model-space entity of the template must carry extended data; an empty
            ' model space makes item(0) throw, and the error is passed to the connect handler.
            mAutoDoc.modelspace.item(0).GetXData("", mDataType, mData)

            mAutocadApp.activedocument.close()

            ' Closing the template changes the active document, so the application, document and
            ' model-space references are fetched again.
            objConectarCad.ConectarCad(mAutocadApp)
            mAutoDoc = mAutocadApp.ActiveDocument
            mAutoModel = mAutoDoc.ModelSpace

        Catch ex As Exception
            ' The error is rethrown so that the connect handler shows it and resets mConectado.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selection set of the active document and removes its highlight, then redraws.
    ''' Errors from any set are ignored, so the redraw always runs while a document is attached.
    ''' </summary>
    Private Sub LimpiaPlano()
        Dim Cont As Integer
        Dim NombreSelect As String

        Try
            Cont = mAutoDoc.SelectionSets.Count
            If Cont > 0 Then
                ' The loop runs backwards because each delete shifts the indexes of the sets after
                ' it.
                For I = Cont - 1 To 0 Step -1
                    NombreSelect = mAutoDoc.SelectionSets.item(I).name

                    mAutoDoc.SelectionSets.item(I).highlight(False)
                    mAutoDoc.SelectionSets.item(NombreSelect).delete()
                Next
            End If
        Catch ex As Exception
        End Try
        mAutocadApp.update()
    End Sub

    ''' <summary>
    ''' A minimized CAD window is maximized (WindowState: 2 minimized, 3 maximized) so that its
    ''' command line can be answered.
    ''' </summary>
    Private Sub VerificaMaximizado()
        If mAutocadApp.WindowState = 2 Then mAutocadApp.WindowState = 3
    End Sub

    ''' <summary>
    ''' Lets the user pick objects in the CAD window and returns them as the selection set
    ''' "seleccion". Existing sets are cleared first so that the name is free.
    ''' </summary>
    Private Function Selecciona() As Object
        LimpiaPlano()
        AppActivate(mAutocadApp.Caption)

        Dim NewSelection As Object

        NewSelection = mAutoDoc.SelectionSets.Add("seleccion")
        NewSelection.selectonscreen()

        Return NewSelection
    End Function

    ''' <summary>
    ''' Rebuilds mLayers from scratch with the names of the layers that are on; the ContainsKey
    ''' check keeps a repeated name from throwing.
    ''' </summary>
    Private Sub Layers_activos()

        Dim Layername As String

        mLayers.Clear()

        For I As Integer = 0 To mAutoDoc.Layers.Count - 1
            If mAutoDoc.Layers(I).LayerOn = True Then
                Layername = mAutoDoc.Layers(I).Name.ToString
                If Not (mLayers.ContainsKey(Layername)) Then
                    mLayers.Add(Layername, "")
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the detail table for the summary row that has focus: one row per object id under that
    ''' label, with its sequence, unit word and value. When no row has focus the grid gets an empty
    ''' table.
    ''' </summary>
    Private Sub MostrarDetalle()
        Dim dtDetalle As New DataTable
        Dim Columna As DataColumn
        Dim Renglon As DataRow
        Dim I As Integer

        ' With an empty summary grid or no focused label, the empty table from the first line is
        ' bound instead.
        If GridView1.RowCount > 0 And Not IsNothing(GridView1.GetFocusedRowCellValue("Nombre")) Then
            Columna = New DataColumn("Etiqueta", Type.GetType("System.String"))
            dtDetalle.Columns.Add(Columna)

            Columna = New DataColumn("Secuencial", Type.GetType("System.String"))
            dtDetalle.Columns.Add(Columna)

            Columna = New DataColumn("Unidad", Type.GetType("System.String"))
            dtDetalle.Columns.Add(Columna)
            Columna = Nothing
            Columna = New DataColumn("Cantidad", Type.GetType("System.Double"))
            dtDetalle.Columns.Add(Columna)
            Columna = Nothing
            Columna = New DataColumn("IdObjeto", Type.GetType("System.String"))
            dtDetalle.Columns.Add(Columna)
            Columna = Nothing

            I = 1
            If mDicDetalle.ContainsKey(GridView1.GetFocusedRowCellValue("Nombre")) Then
                For Each x As Double In mDicDetalle(GridView1.GetFocusedRowCellValue("Nombre")).Keys
                    Renglon = dtDetalle.NewRow
                    Renglon("Etiqueta") = GridView1.GetFocusedRowCellValue("Nombre")
                    ' Objects whose extended data had an empty sequence show an empty sequence
                    ' cell instead of "name-".
                    If mSecuencial(x) = "" Then
                        Renglon("Secuencial") = ""
                    Else
                        Renglon("Secuencial") = Quitatipo(GridView1.GetFocusedRowCellValue("Nombre")) & "-" & mSecuencial(x)
                    End If

                    Renglon("Unidad") = UnidadEtiqueta(GridView1.GetFocusedRowCellValue("Nombre"))
                    Renglon("Cantidad") = mDicDetalle(GridView1.GetFocusedRowCellValue("Nombre")).Item(x)
                    Renglon("IdObjeto") = x

                    dtDetalle.Rows.Add(Renglon)
                    Renglon = Nothing
                    I = I + 1
                Next
            Else
                MessageBox.Show("Error al buscar detalle.", mSistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        Me.GridDetalle.DataSource = dtDetalle
    End Sub

    ''' <summary>
    ''' Returns the label without its type prefix; for example, "UL-TUBO" gives "TUBO" and "a-LOSA"
    ''' gives "LOSA". Case is ignored, and a label with any other prefix gives an empty string.
    ''' </summary>
    Private Function Quitatipo(ByVal etiqueta As String) As String
        Dim Resultado As String = ""
        If Mid(etiqueta, 1, 3).ToLower = "ul-" Or Mid(etiqueta, 1, 3).ToLower = "up-" Or _
            Mid(etiqueta, 1, 3).ToLower = "ua-" Or Mid(etiqueta, 1, 3).ToLower = "ut-" Or _
            Mid(etiqueta, 1, 3).ToLower = "uv-" Then
            Resultado = Mid(etiqueta, 4)
        ElseIf Mid(etiqueta, 1, 2).ToLower = "l-" Or Mid(etiqueta, 1, 2).ToLower = "p-" Or _
                    Mid(etiqueta, 1, 2).ToLower = "a-" Or Mid(etiqueta, 1, 2).ToLower = "t-" Or _
                    Mid(etiqueta, 1, 2).ToLower = "v-" Then
            Resultado = Mid(etiqueta, 3)
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Maps the label prefix to the unit word shown in the detail grid. The match is
    ''' case-sensitive, and any unknown or lower-case prefix falls back to "Pieza".
    ''' </summary>
    Private Function UnidadEtiqueta(ByVal etiqueta As String) As String
        Dim Resultado As String
        Select Case Mid(etiqueta, 1, 2)
            Case "A-"
                Resultado = "Área"
            Case "L-"
                Resultado = "Longitud"
            Case "V-"
                Resultado = "Volumen"
            Case "P-"
                Resultado = "Pieza"
            Case "T-"
                Resultado = "Texto"
            Case Else
                Select Case Mid(etiqueta, 1, 3)
                    Case "UA-"
                        Resultado = "Área"
                    Case "UL-"
                        Resultado = "Longitud"
                    Case "UV-"
                        Resultado = "Volumen"
                    Case "UP-"
                        Resultado = "Pieza"
                    Case "UT-"
                        Resultado = "Texto"
                    Case Else
                        Resultado = "Pieza"
                End Select
        End Select
        Return Resultado
    End Function

    ''' <summary>
    ''' Measures one entity for its label. A- and UA- give the area, L- and UL- a length, V- and UV-
    ''' a volume, P-, T-, UP- and UT- give 1, and anything else 0. The match is case-sensitive, so a
    ''' lower-case prefix that ValidaEtiqueta accepts measures 0 here.
    ''' </summary>
    Public Function ValorObjeto(ByVal Objeto As Object, ByVal etiqueta As String) As Double
        Dim ValorB, ValorA, ValorC As Double
        Dim Operacion As Object

        Select Case Mid(etiqueta, 1, 2)
            Case "A-"
                ' Entity type 19 is given an area of 0; every other entity type is asked for its
                ' area property.
                If Objeto.entitytype = 19 Then
                    ValorB = 0
                Else
                    ValorB = Objeto.area
                End If
            Case "L-"
                ' These entity types report their own length; arcs, circles and ellipses are
                ' computed below, and any other type keeps 0.
                If Objeto.entitytype = 19 Or Objeto.entitytype = 22 Or Objeto.entitytype = 23 Or Objeto.entitytype = 24 Then
                    ValorB = Objeto.length
                Else
                    If Objeto.entitytype = 4 Then 'Arco
                        ' A start angle above the end angle means the arc crosses angle 0. For
                        ' example, radius 2 from 4.712 to 1.571 rad gives 2 × (1.571 + 6.283 −
                        ' 4.712) = 6.283.
                        If Objeto.startangle > Objeto.endangle Then
                            ValorB = Objeto.radius * (Objeto.endangle + (2 * Math.PI - Objeto.startangle))
                        Else
                            ValorB = Objeto.radius * (Objeto.endangle - Objeto.startangle)
                        End If
                    ElseIf Objeto.entitytype = 8 Then 'Circulo
                        ' Circumference as radius times an approximation of 2π; for example,
                        ' radius 1.5 gives about 9.425.
                        ValorB = Objeto.radius * 6.28318528
                    ElseIf Objeto.entitytype = 16 Then 'Elipse
                        ' This takes the length of the major-axis vector as a and
                        ' sets b = ratio * a. Perimeter ≈ π((a+b)/2 + sqrt((a²+b²)/2)). Example:
                        ' a=4, ratio 0.5 gives b=2, ValorA=3, ValorC=sqrt(10)≈3.162, result ≈
                        ' 19.36.
                        Operacion = Objeto.majoraxis
                        Operacion(0) = Math.Sqrt(Operacion(0) ^ 2 + Operacion(1) ^ 2 + Operacion(2) ^ 2)
                        Operacion(1) = Objeto.radiusratio
                        Operacion(2) = Operacion(1) * Operacion(0)
                        ValorA = (Operacion(0) + Operacion(2)) / 2
                        ValorC = Math.Sqrt((Operacion(0) ^ 2 + Operacion(2) ^ 2) / 2)
                        ValorB = Math.PI * (ValorA + ValorC)
                    End If
                End If
            Case "V-"
                ' Only entity type 3 yields a volume; a V- label on anything else adds 0 but is
                ' still counted as an object.
                If Objeto.entitytype = 3 Then
                    ValorB = Objeto.Volume
                Else
                    ValorB = 0
                End If
            Case "P-"
                ValorB = 1
            Case "T-"
                ValorB = 1
            Case Else
                Select Case Mid(etiqueta, 1, 3)
                    Case "UA-"
                        If Objeto.entitytype = 19 Then
                            ValorB = 0
                        Else
                            ValorB = Objeto.area
                        End If
                    Case "UL-"
                        If Objeto.entitytype = 19 Or Objeto.entitytype = 22 Or Objeto.entitytype = 23 Or Objeto.entitytype = 24 Then
                            ValorB = Objeto.length
                        Else
                            If Objeto.entitytype = 4 Then 'Arco
                                If Objeto.startangle > Objeto.endangle Then
                                    ValorB = Objeto.radius * (Objeto.endangle + (2 * Math.PI - Objeto.startangle))
                                Else
                                    ValorB = Objeto.radius * (Objeto.endangle - Objeto.startangle)
                                End If
                            ElseIf Objeto.entitytype = 8 Then 'Circulo
                                ValorB = Objeto.radius * 6.28318528
                            ElseIf Objeto.entitytype = 16 Then 'Elipse
                                Operacion = Objeto.majoraxis
                                Operacion(0) = Math.Sqrt(Operacion(0) ^ 2 + Operacion(1) ^ 2 + Operacion(2) ^ 2)
                                Operacion(1) = Objeto.radiusratio
                                Operacion(2) = Operacion(1) * Operacion(0)
                                ValorA = (Operacion(0) + Operacion(2)) / 2
                                ValorC = Math.Sqrt((Operacion(0) ^ 2 + Operacion(2) ^ 2) / 2)
                                ValorB = Math.PI * (ValorA + ValorC)
                            End If
                        End If
                    Case "UV-"
                        If Objeto.entitytype = 3 Then
                            ValorB = Objeto.Volume
                        Else
                            ValorB = 0
                        End If
                    Case "UP-"
                        ValorB = 1
                    Case "UT-"
                        ValorB = 1
                    Case Else
                        ValorB = 0
                End Select
        End Select
        Return ValorB
    End Function

    ''' <summary>
    ''' Accepts a label when its first two or three characters, in upper case, form one of the ten
    ''' known prefixes. For example, "l-muro" passes, while "X-MURO" and "" fail.
    ''' </summary>
    Private Function ValidaEtiqueta(ByVal etiqueta As String) As Boolean
        Select Case Mid(etiqueta.ToUpper, 1, 2)
            Case "A-"
                Return True
            Case "L-"
                Return True
            Case "V-"
                Return True
            Case "P-"
                Return True
            Case "T-"
                Return True
            Case Else
                Select Case Mid(etiqueta.ToUpper, 1, 3)
                    Case "UA-"
                        Return True
                    Case "UL-"
                        Return True
                    Case "UP-"
                        Return True
                    Case "UV-"
                        Return True
                    Case "UT-"
                        Return True
                    Case Else
                        Return False
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Reads the entity's extended data: element 6 is returned as the label and element 5 is stored
    ''' in mSecuen. An entity without such data, or with fewer elements, gives "" and leaves mSecuen
    ''' unchanged.
    ''' </summary>
    Private Function ObtenerUnaEtiqueta(ByRef MiObjeto As Object) As String
        Dim Etiqueta As String, MiDatos As Object = Nothing, Mitipo As Object = Nothing
        Try
            MiObjeto.getxdata("", Mitipo, MiDatos)
            ' Needs the element to convert to String; a conversion failure is caught like missing
            ' data and gives "".
            Etiqueta = MiDatos(6)
            mSecuen = MiDatos(5)
            Return Etiqueta
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a running ZaldeLix is found by either name and its version string
    ''' does not begin with "2008". AppCad is returned through the ByRef argument.
    ''' </summary>
    Private Function ConectarZCad(ByRef AppCad As Object) As Boolean

        ConectarZCad = False

        Try
            ' This attaches to a running ZaldeLix only. The versioned name is tried first, then the
            ' version-independent one.
            AppCad = GetObject(, "ZALDELIX.application.1")

            ' A version starting with "2008" is rejected by throwing, which sends control to the
            ' second attempt. That attempt rejects it the same way, so the result is False.
            If Mid(AppCad.application.version.ToString(), 1, 4).Equals("2008") Then
                Throw New System.Exception("Solo se conecta con versión 2209 y 2010")
            End If

            ConectarZCad = True
        Catch ex As System.Exception
            ' Any error in this attempt, including the version rejection, is swallowed, and the
            ' function keeps False.
            Try
                AppCad = GetObject(, "ZALDELIX.application")
                If Mid(AppCad.application.version.ToString(), 1, 4).Equals("2008") Then
                    Throw New System.Exception("Solo se conecta con versión 2209 y 2010")
                End If
                ConectarZCad = True
            Catch exGet As System.Exception
            End Try
        End Try

    End Function

    ''' <summary>
    ''' Same steps as ObtenerDatosPlanoDomi, but with the template "ModeloZw.dwg" and a ZaldeLix
    ''' reconnect, so the template data matches this host.
    ''' </summary>
    Private Sub Obtener_Etiqueta_planoz()

        Dim AppPath As String = Application.StartupPath

        Try
            mAutocadApp.application.documents.open(AppPath & "\ModeloZw.dwg")
            mAutoDoc = mAutocadApp.activedocument
            mAutoModel = mAutoDoc.modelspace

            mAutoDoc.modelspace.item(0).GetXData("", mDataType, mData)

            mAutocadApp.activedocument.close()

            ' The return value is not checked; if reattaching fails, the ActiveDocument call on
            ' the next line throws and the error reaches the connect handler.
            ConectarZCad(mAutocadApp)
            mAutoDoc = mAutocadApp.ActiveDocument
            mAutoModel = mAutoDoc.ModelSpace
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
