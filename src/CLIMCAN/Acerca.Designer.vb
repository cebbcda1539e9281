<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acerca
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.uiLabPrograma = New System.Windows.Forms.Label
        Me.uiLabDescripcion = New System.Windows.Forms.Label
        Me.uiLabVersion = New System.Windows.Forms.Label
        Me.uiButtonAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'uiLabPrograma
        '
        Me.uiLabPrograma.AutoSize = True
        Me.uiLabPrograma.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabPrograma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.uiLabPrograma.Location = New System.Drawing.Point(12, 12)
        Me.uiLabPrograma.Name = "uiLabPrograma"
        Me.uiLabPrograma.TabIndex = 0
        Me.uiLabPrograma.Text = "CLIMCAN"
        '
        'uiLabDescripcion
        '
        Me.uiLabDescripcion.AutoSize = True
        Me.uiLabDescripcion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabDescripcion.Location = New System.Drawing.Point(14, 50)
        Me.uiLabDescripcion.Name = "uiLabDescripcion"
        Me.uiLabDescripcion.TabIndex = 1
        Me.uiLabDescripcion.Text = "Caracterización climática de los municipios de Canarias"
        '
        'uiLabVersion
        '
        Me.uiLabVersion.AutoSize = True
        Me.uiLabVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabVersion.Location = New System.Drawing.Point(14, 72)
        Me.uiLabVersion.Name = "uiLabVersion"
        Me.uiLabVersion.TabIndex = 2
        Me.uiLabVersion.Text = "Versión"
        '
        'uiButtonAceptar
        '
        Me.uiButtonAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.uiButtonAceptar.Location = New System.Drawing.Point(237, 100)
        Me.uiButtonAceptar.Name = "uiButtonAceptar"
        Me.uiButtonAceptar.Size = New System.Drawing.Size(75, 23)
        Me.uiButtonAceptar.TabIndex = 3
        Me.uiButtonAceptar.Text = "Aceptar"
        '
        'Acerca
        '
        Me.AcceptButton = Me.uiButtonAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.uiButtonAceptar
        Me.ClientSize = New System.Drawing.Size(324, 135)
        Me.Controls.Add(Me.uiLabPrograma)
        Me.Controls.Add(Me.uiLabDescripcion)
        Me.Controls.Add(Me.uiLabVersion)
        Me.Controls.Add(Me.uiButtonAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Acerca"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acerca de"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uiLabPrograma As System.Windows.Forms.Label
    Friend WithEvents uiLabDescripcion As System.Windows.Forms.Label
    Friend WithEvents uiLabVersion As System.Windows.Forms.Label
    Friend WithEvents uiButtonAceptar As System.Windows.Forms.Button
End Class
