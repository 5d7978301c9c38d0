''' <summary>
''' Main launcher form: it starts one of several quantifier forms or opens the PDF manual from its
''' bar buttons, and F1 also opens the manual. Each launch hides this form, shows the chosen form
''' modally, disposes of it and shows this form again, so only one form is visible at a time. The
''' Load handler reads SeInvocaPu, so that property must be set before the form is shown.
''' </summary>
Public Class frmPrincipal
    ''' <summary>
    ''' Passed to the launched forms through their Sistema property.
    ''' </summary>
    Private mSistema As String = "Cuantificador"
    Private mSeInvocaPu As Boolean

    ''' <summary>
    ''' If this is still False when the form loads, Load ends the whole application.
    ''' </summary>
    Public Property SeInvocaPu() As Boolean
        Get
            Return mSeInvocaPu
        End Get
        Set(ByVal Value As Boolean)
            mSeInvocaPu = Value

        End Set
    End Property

    Private Sub frmPrincipal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            InvocaAyuda()
        End If

    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim xmsg As String
        xmsg = "Este producto está registrado a nombre de: "
        ' When the flag is True, the registration, deactivation, help and calculate items are
        ' hidden and the licence caption is blanked; any other value reaches End, which stops the
        ' process at once.
        If mSeInvocaPu = True Then
            btnxRegistro.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnxDesactivar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnxAyuda.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnxCalcular.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnxLicencia.Caption = ""
        Else
            End

        End If

    End Sub



    Private Sub btnxManual_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxManual.ItemClick
        AbreManual()
    End Sub

    Private Sub btnxGeneral_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxGeneral.ItemClick
        AbreGeneral()
    End Sub



    Private Sub btnxCalcular_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxCalcular.ItemClick
    End Sub


    Private Sub btnxAyuda_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxAyuda.ItemClick
        InvocaAyuda()
    End Sub


    Private Sub btnxSalir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxSalir.ItemClick
        Close()
    End Sub

    ''' <summary>
    ''' Opens the PDF through its shell file association. Any failure, such as a missing file or no
    ''' PDF viewer, is caught and dropped, so the user sees no message.
    ''' </summary>
    Private Sub InvocaAyuda()
        Try
            Dim proceso As New System.Diagnostics.Process
            Dim Nombre As String = Application.StartupPath & "\Manual del Cuantificador.pdf"
            proceso.StartInfo.FileName = Nombre
            proceso.StartInfo.Verb = "Open"
            proceso.StartInfo.CreateNoWindow = True
            proceso.Start()

        Catch MsgeError As Exception

        End Try

    End Sub



    Private Sub btnxCuantificadorVD_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnxCuantificadorVD.ItemClick
        AbreVD()

    End Sub

    Private Sub AbreManual()
        Dim FrmOpcionManual As New frmGenCuantificadorManual
        ' ShowDialog blocks until the child form closes, so the Dispose and Show that follow run
        ' only after the user leaves it.
        Me.Hide()
        FrmOpcionManual.Sistema = mSistema
        FrmOpcionManual.ShowDialog()
        FrmOpcionManual.Dispose()
        Me.Show()
    End Sub
    Private Sub AbreGeneral()
        Dim FrmOpcionGeneral As New xFrmCuantificadorGeneral
        Me.Hide()
        FrmOpcionGeneral.Sistema = mSistema
        FrmOpcionGeneral.ShowDialog()
        FrmOpcionGeneral.Dispose()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Runs the same hide, modal show and restore cycle with the same form type as AbreManual, but
    ''' does not set Sistema.
    ''' </summary>
    Private Sub AbreVD()
        Dim frmGenVd As New frmGenCuantificadorManual
        Me.Hide()
        frmGenVd.ShowDialog()
        frmGenVd.Dispose()
        Me.Show()

    End Sub


End Class
