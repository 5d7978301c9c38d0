<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFrmEtiquetar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.xLblEtiqueta = New DevExpress.XtraEditors.LabelControl()
        Me.xTxtEtiqueta = New DevExpress.XtraEditors.TextEdit()
        Me.xLblSecuencial = New DevExpress.XtraEditors.LabelControl()
        Me.xTxtSecuencial = New DevExpress.XtraEditors.TextEdit()
        Me.xBtnSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'xLblEtiqueta
        '
        Me.xLblEtiqueta.Location = New System.Drawing.Point(12, 15)
        Me.xLblEtiqueta.Name = "xLblEtiqueta"
        Me.xLblEtiqueta.TabIndex = 0
        Me.xLblEtiqueta.Text = "Etiqueta:"
        '
        'xTxtEtiqueta
        '
        Me.xTxtEtiqueta.Location = New System.Drawing.Point(110, 12)
        Me.xTxtEtiqueta.Name = "xTxtEtiqueta"
        Me.xTxtEtiqueta.Size = New System.Drawing.Size(160, 20)
        Me.xTxtEtiqueta.TabIndex = 1
        '
        'xLblSecuencial
        '
        Me.xLblSecuencial.Location = New System.Drawing.Point(12, 41)
        Me.xLblSecuencial.Name = "xLblSecuencial"
        Me.xLblSecuencial.TabIndex = 2
        Me.xLblSecuencial.Text = "Secuencial inicial:"
        '
        'xTxtSecuencial
        '
        Me.xTxtSecuencial.Location = New System.Drawing.Point(110, 38)
        Me.xTxtSecuencial.Name = "xTxtSecuencial"
        Me.xTxtSecuencial.Size = New System.Drawing.Size(60, 20)
        Me.xTxtSecuencial.TabIndex = 3
        Me.xTxtSecuencial.Text = "1"
        '
        'xBtnSeleccionar
        '
        Me.xBtnSeleccionar.Location = New System.Drawing.Point(110, 66)
        Me.xBtnSeleccionar.Name = "xBtnSeleccionar"
        Me.xBtnSeleccionar.Size = New System.Drawing.Size(160, 32)
        Me.xBtnSeleccionar.TabIndex = 4
        Me.xBtnSeleccionar.Text = "Seleccionar objetos"
        '
        'xFrmEtiquetar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 110)
        Me.Controls.Add(Me.xBtnSeleccionar)
        Me.Controls.Add(Me.xTxtSecuencial)
        Me.Controls.Add(Me.xLblSecuencial)
        Me.Controls.Add(Me.xTxtEtiqueta)
        Me.Controls.Add(Me.xLblEtiqueta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "xFrmEtiquetar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Etiquetar plano"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xLblEtiqueta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xTxtEtiqueta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xLblSecuencial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xTxtSecuencial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xBtnSeleccionar As DevExpress.XtraEditors.SimpleButton
End Class
