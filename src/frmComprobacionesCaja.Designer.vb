<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmComprobacionesCaja
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComprobacionesCaja))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.lblProducto = New System.Windows.Forms.Label()
        Me.cmdProducto = New System.Windows.Forms.Button()
        Me.lblSeccion = New System.Windows.Forms.Label()
        Me.cmdSeccion = New System.Windows.Forms.Button()
        Me.lblEmpleado = New System.Windows.Forms.Label()
        Me.cmdEmpleado = New System.Windows.Forms.Button()
        Me.lblRelacion = New System.Windows.Forms.Label()
        Me.cmdRelacion = New System.Windows.Forms.Button()
        Me.fr_cabecera.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_botones.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(3, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(1008, 68)
        Me.fr_cabecera.TabIndex = 13
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagenTitulo.Location = New System.Drawing.Point(7, 3)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(87, 61)
        Me.ImagenTitulo.TabIndex = 13
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(978, 3)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(23, 18)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 10
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(100, 20)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(522, 29)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "Movimientos de tu Empresa"
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(3, 620)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1014, 106)
        Me.fr_botones.TabIndex = 15
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(6, 15)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(1005, 81)
        Me.cmd_Salir.TabIndex = 0
        Me.cmd_Salir.Text = "SALIR"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.frHijo.Controls.Add(Me.lblRelacion)
        Me.frHijo.Controls.Add(Me.cmdRelacion)
        Me.frHijo.Controls.Add(Me.fr_botones)
        Me.frHijo.Controls.Add(Me.fr_cabecera)
        Me.frHijo.Controls.Add(Me.lblProducto)
        Me.frHijo.Controls.Add(Me.cmdProducto)
        Me.frHijo.Controls.Add(Me.lblSeccion)
        Me.frHijo.Controls.Add(Me.cmdSeccion)
        Me.frHijo.Controls.Add(Me.lblEmpleado)
        Me.frHijo.Controls.Add(Me.cmdEmpleado)
        Me.frHijo.Location = New System.Drawing.Point(-4, 1)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(1017, 746)
        Me.frHijo.TabIndex = 14
        '
        'lblProducto
        '
        Me.lblProducto.AutoSize = True
        Me.lblProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblProducto.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblProducto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProducto.Location = New System.Drawing.Point(173, 388)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(382, 29)
        Me.lblProducto.TabIndex = 36
        Me.lblProducto.Text = "Explorar por Producto"
        Me.lblProducto.Visible = False
        '
        'cmdProducto
        '
        Me.cmdProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdProducto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmdProducto.Image = CType(resources.GetObject("cmdProducto.Image"), System.Drawing.Image)
        Me.cmdProducto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdProducto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdProducto.Location = New System.Drawing.Point(589, 381)
        Me.cmdProducto.Name = "cmdProducto"
        Me.cmdProducto.Size = New System.Drawing.Size(249, 53)
        Me.cmdProducto.TabIndex = 35
        Me.cmdProducto.Text = "Productos"
        Me.cmdProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdProducto.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdProducto.UseVisualStyleBackColor = False
        Me.cmdProducto.Visible = False
        '
        'lblSeccion
        '
        Me.lblSeccion.AutoSize = True
        Me.lblSeccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblSeccion.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSeccion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSeccion.Location = New System.Drawing.Point(173, 310)
        Me.lblSeccion.Name = "lblSeccion"
        Me.lblSeccion.Size = New System.Drawing.Size(374, 29)
        Me.lblSeccion.TabIndex = 30
        Me.lblSeccion.Text = "Explorar por Familia"
        Me.lblSeccion.Visible = False
        '
        'cmdSeccion
        '
        Me.cmdSeccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSeccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSeccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmdSeccion.Image = CType(resources.GetObject("cmdSeccion.Image"), System.Drawing.Image)
        Me.cmdSeccion.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSeccion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSeccion.Location = New System.Drawing.Point(589, 303)
        Me.cmdSeccion.Name = "cmdSeccion"
        Me.cmdSeccion.Size = New System.Drawing.Size(249, 53)
        Me.cmdSeccion.TabIndex = 29
        Me.cmdSeccion.Text = "Familias"
        Me.cmdSeccion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSeccion.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdSeccion.UseVisualStyleBackColor = False
        Me.cmdSeccion.Visible = False
        '
        'lblEmpleado
        '
        Me.lblEmpleado.AutoSize = True
        Me.lblEmpleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblEmpleado.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblEmpleado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmpleado.Location = New System.Drawing.Point(173, 235)
        Me.lblEmpleado.Name = "lblEmpleado"
        Me.lblEmpleado.Size = New System.Drawing.Size(392, 29)
        Me.lblEmpleado.TabIndex = 28
        Me.lblEmpleado.Text = "Explorar por Empleado"
        Me.lblEmpleado.Visible = False
        '
        'cmdEmpleado
        '
        Me.cmdEmpleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmpleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmdEmpleado.Image = CType(resources.GetObject("cmdEmpleado.Image"), System.Drawing.Image)
        Me.cmdEmpleado.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEmpleado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEmpleado.Location = New System.Drawing.Point(589, 228)
        Me.cmdEmpleado.Name = "cmdEmpleado"
        Me.cmdEmpleado.Size = New System.Drawing.Size(249, 53)
        Me.cmdEmpleado.TabIndex = 27
        Me.cmdEmpleado.Text = "Empleados"
        Me.cmdEmpleado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEmpleado.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdEmpleado.UseVisualStyleBackColor = False
        Me.cmdEmpleado.Visible = False
        '
        'lblRelacion
        '
        Me.lblRelacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblRelacion.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRelacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelacion.Location = New System.Drawing.Point(173, 467)
        Me.lblRelacion.Name = "lblRelacion"
        Me.lblRelacion.Size = New System.Drawing.Size(410, 63)
        Me.lblRelacion.TabIndex = 38
        Me.lblRelacion.Text = "Explorar por Relación de Ventas y Compras"
        Me.lblRelacion.Visible = False
        '
        'cmdRelacion
        '
        Me.cmdRelacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdRelacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRelacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmdRelacion.Image = CType(resources.GetObject("cmdRelacion.Image"), System.Drawing.Image)
        Me.cmdRelacion.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRelacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdRelacion.Location = New System.Drawing.Point(589, 460)
        Me.cmdRelacion.Name = "cmdRelacion"
        Me.cmdRelacion.Size = New System.Drawing.Size(249, 53)
        Me.cmdRelacion.TabIndex = 37
        Me.cmdRelacion.Text = "Familias"
        Me.cmdRelacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRelacion.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdRelacion.UseVisualStyleBackColor = False
        Me.cmdRelacion.Visible = False
        '
        'frmComprobacionesCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.frHijo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmComprobacionesCaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Comprobaciones de Caja"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_botones.ResumeLayout(False)
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents ImagenTitulo As Button
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents lblTitulo As Label
    Friend WithEvents fr_botones As Panel
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents frHijo As Panel
    Friend WithEvents lblProducto As Label
    Friend WithEvents cmdProducto As Button
    Friend WithEvents lblSeccion As Label
    Friend WithEvents cmdSeccion As Button
    Friend WithEvents lblEmpleado As Label
    Friend WithEvents cmdEmpleado As Button
    Friend WithEvents lblRelacion As Label
    Friend WithEvents cmdRelacion As Button
End Class
