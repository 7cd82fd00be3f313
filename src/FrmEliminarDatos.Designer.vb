<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEliminarDatos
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEliminarDatos))
        Me.frEliminarDatosPrueba = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.cmdCancelarEliminarDatosPrueba = New System.Windows.Forms.Button()
        Me.cmdAceptarEliminarDatosPrueba = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.frEliminarDatosPrueba.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'frEliminarDatosPrueba
        '
        Me.frEliminarDatosPrueba.BackColor = System.Drawing.Color.Silver
        Me.frEliminarDatosPrueba.Controls.Add(Me.PictureBox1)
        Me.frEliminarDatosPrueba.Controls.Add(Me.Label1)
        Me.frEliminarDatosPrueba.Controls.Add(Me.LineaHorizontal1)
        Me.frEliminarDatosPrueba.Controls.Add(Me.cmdCancelarEliminarDatosPrueba)
        Me.frEliminarDatosPrueba.Controls.Add(Me.cmdAceptarEliminarDatosPrueba)
        Me.frEliminarDatosPrueba.Controls.Add(Me.Panel12)
        Me.frEliminarDatosPrueba.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.frEliminarDatosPrueba.Location = New System.Drawing.Point(0, 0)
        Me.frEliminarDatosPrueba.Name = "frEliminarDatosPrueba"
        Me.frEliminarDatosPrueba.Size = New System.Drawing.Size(1024, 768)
        Me.frEliminarDatosPrueba.TabIndex = 58
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(71, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 29)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Eliminar datos de prueba"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 56)
        Me.LineaHorizontal1.Margin = New System.Windows.Forms.Padding(4)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 17
        '
        'cmdCancelarEliminarDatosPrueba
        '
        Me.cmdCancelarEliminarDatosPrueba.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdCancelarEliminarDatosPrueba.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelarEliminarDatosPrueba.Image = CType(resources.GetObject("cmdCancelarEliminarDatosPrueba.Image"), System.Drawing.Image)
        Me.cmdCancelarEliminarDatosPrueba.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancelarEliminarDatosPrueba.Location = New System.Drawing.Point(241, 490)
        Me.cmdCancelarEliminarDatosPrueba.Name = "cmdCancelarEliminarDatosPrueba"
        Me.cmdCancelarEliminarDatosPrueba.Size = New System.Drawing.Size(268, 74)
        Me.cmdCancelarEliminarDatosPrueba.TabIndex = 16
        Me.cmdCancelarEliminarDatosPrueba.Text = "Cancelar"
        Me.cmdCancelarEliminarDatosPrueba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancelarEliminarDatosPrueba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancelarEliminarDatosPrueba.UseVisualStyleBackColor = False
        '
        'cmdAceptarEliminarDatosPrueba
        '
        Me.cmdAceptarEliminarDatosPrueba.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdAceptarEliminarDatosPrueba.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptarEliminarDatosPrueba.Image = CType(resources.GetObject("cmdAceptarEliminarDatosPrueba.Image"), System.Drawing.Image)
        Me.cmdAceptarEliminarDatosPrueba.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAceptarEliminarDatosPrueba.Location = New System.Drawing.Point(507, 490)
        Me.cmdAceptarEliminarDatosPrueba.Name = "cmdAceptarEliminarDatosPrueba"
        Me.cmdAceptarEliminarDatosPrueba.Size = New System.Drawing.Size(268, 74)
        Me.cmdAceptarEliminarDatosPrueba.TabIndex = 15
        Me.cmdAceptarEliminarDatosPrueba.Text = "Continuar"
        Me.cmdAceptarEliminarDatosPrueba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAceptarEliminarDatosPrueba.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Controls.Add(Me.Label24)
        Me.Panel12.Controls.Add(Me.Label25)
        Me.Panel12.Location = New System.Drawing.Point(238, 164)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(540, 302)
        Me.Panel12.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(35, 203)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(483, 98)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Si necesita volver a los datos de prueba, recuerde preservar el fichero de emplea" &
    "dos original de prueba que se le ha suministrado, guardándolo en un sitio seguro" &
    "."
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(35, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(483, 127)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(33, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(474, 29)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Eliminar datos de prueba"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmEliminarDatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.frEliminarDatosPrueba)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEliminarDatos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Eliminar datos de prueba"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frEliminarDatosPrueba.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents frEliminarDatosPrueba As Panel
    Friend WithEvents cmdCancelarEliminarDatosPrueba As Button
    Friend WithEvents cmdAceptarEliminarDatosPrueba As Button
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
End Class
