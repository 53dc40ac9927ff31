<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mensaje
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mensaje))
        Me.serie = New System.Windows.Forms.TextBox()
        Me.LENGUAJEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LENGUAJE2DataSet = New Notificaciones.LENGUAJE2DataSet()
        Me.Notificacion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DESACTIVADO = New System.Windows.Forms.TextBox()
        Me.B = New System.Windows.Forms.TextBox()
        Me.LEBASIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CLIENTESDataSet = New Notificaciones.CLIENTESDataSet()
        Me.A = New System.Windows.Forms.TextBox()
        Me.correcto = New System.Windows.Forms.TextBox()
        Me.novalida = New System.Windows.Forms.TextBox()
        Me.problemalicencia = New System.Windows.Forms.TextBox()
        Me.licencia = New System.Windows.Forms.TextBox()
        Me.idioma = New System.Windows.Forms.TextBox()
        Me.ParametrosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ParametrosDataSet = New Notificaciones.ParametrosDataSet()
        Me.ISIUXBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ParametrosTableAdapter = New Notificaciones.ParametrosDataSetTableAdapters.ParametrosTableAdapter()
        Me.LEBASITableAdapter = New Notificaciones.CLIENTESDataSetTableAdapters.LEBASITableAdapter()
        Me.LENGUAJETableAdapter = New Notificaciones.LENGUAJE2DataSetTableAdapters.LENGUAJETableAdapter()
        CType(Me.LENGUAJEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LENGUAJE2DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LEBASIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametrosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametrosDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ISIUXBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'serie
        '
        Me.serie.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "LICENCIA", True))
        Me.serie.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serie.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.serie.Location = New System.Drawing.Point(176, 73)
        Me.serie.MaxLength = 15
        Me.serie.Name = "serie"
        Me.serie.Size = New System.Drawing.Size(168, 25)
        Me.serie.TabIndex = 1
        Me.serie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LENGUAJEBindingSource
        '
        Me.LENGUAJEBindingSource.DataMember = "LENGUAJE"
        Me.LENGUAJEBindingSource.DataSource = Me.LENGUAJE2DataSet
        '
        'LENGUAJE2DataSet
        '
        Me.LENGUAJE2DataSet.DataSetName = "LENGUAJE2DataSet"
        Me.LENGUAJE2DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Notificacion
        '
        Me.Notificacion.Icon = CType(resources.GetObject("Notificacion.Icon"), System.Drawing.Icon)
        '
        'Button4
        '
        Me.Button4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "ACEPTAR", True))
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(176, 125)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(168, 40)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "-"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-1, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(361, 31)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Jalritix TPV Comercios"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(-68, 43)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(288, 135)
        Me.PictureBox2.TabIndex = 23
        Me.PictureBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DESACTIVADO)
        Me.Panel1.Controls.Add(Me.B)
        Me.Panel1.Controls.Add(Me.A)
        Me.Panel1.Controls.Add(Me.correcto)
        Me.Panel1.Controls.Add(Me.novalida)
        Me.Panel1.Controls.Add(Me.problemalicencia)
        Me.Panel1.Controls.Add(Me.licencia)
        Me.Panel1.Controls.Add(Me.idioma)
        Me.Panel1.Location = New System.Drawing.Point(366, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 152)
        Me.Panel1.TabIndex = 24
        '
        'DESACTIVADO
        '
        Me.DESACTIVADO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "DESACTIVADO", True))
        Me.DESACTIVADO.Location = New System.Drawing.Point(129, 34)
        Me.DESACTIVADO.Name = "DESACTIVADO"
        Me.DESACTIVADO.ReadOnly = True
        Me.DESACTIVADO.Size = New System.Drawing.Size(100, 20)
        Me.DESACTIVADO.TabIndex = 8
        Me.DESACTIVADO.TabStop = False
        Me.DESACTIVADO.Text = "-"
        '
        'B
        '
        Me.B.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LEBASIBindingSource, "B", True))
        Me.B.Location = New System.Drawing.Point(129, 91)
        Me.B.Name = "B"
        Me.B.ReadOnly = True
        Me.B.Size = New System.Drawing.Size(100, 20)
        Me.B.TabIndex = 7
        Me.B.TabStop = False
        '
        'LEBASIBindingSource
        '
        Me.LEBASIBindingSource.DataMember = "LEBASI"
        Me.LEBASIBindingSource.DataSource = Me.CLIENTESDataSet
        '
        'CLIENTESDataSet
        '
        Me.CLIENTESDataSet.DataSetName = "CLIENTESDataSet"
        Me.CLIENTESDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'A
        '
        Me.A.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LEBASIBindingSource, "A", True))
        Me.A.Location = New System.Drawing.Point(129, 65)
        Me.A.Name = "A"
        Me.A.ReadOnly = True
        Me.A.Size = New System.Drawing.Size(100, 20)
        Me.A.TabIndex = 6
        Me.A.TabStop = False
        '
        'correcto
        '
        Me.correcto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "LICENCIASI", True))
        Me.correcto.Location = New System.Drawing.Point(129, 8)
        Me.correcto.Name = "correcto"
        Me.correcto.ReadOnly = True
        Me.correcto.Size = New System.Drawing.Size(100, 20)
        Me.correcto.TabIndex = 5
        Me.correcto.TabStop = False
        Me.correcto.Text = "-"
        '
        'novalida
        '
        Me.novalida.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "LICENCIANO", True))
        Me.novalida.Location = New System.Drawing.Point(23, 113)
        Me.novalida.Name = "novalida"
        Me.novalida.ReadOnly = True
        Me.novalida.Size = New System.Drawing.Size(100, 20)
        Me.novalida.TabIndex = 4
        Me.novalida.TabStop = False
        Me.novalida.Text = "-"
        '
        'problemalicencia
        '
        Me.problemalicencia.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "CONEXION", True))
        Me.problemalicencia.Location = New System.Drawing.Point(23, 87)
        Me.problemalicencia.Name = "problemalicencia"
        Me.problemalicencia.ReadOnly = True
        Me.problemalicencia.Size = New System.Drawing.Size(100, 20)
        Me.problemalicencia.TabIndex = 3
        Me.problemalicencia.TabStop = False
        Me.problemalicencia.Text = "-"
        '
        'licencia
        '
        Me.licencia.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LENGUAJEBindingSource, "LICENCIA", True))
        Me.licencia.Location = New System.Drawing.Point(23, 34)
        Me.licencia.Name = "licencia"
        Me.licencia.ReadOnly = True
        Me.licencia.Size = New System.Drawing.Size(100, 20)
        Me.licencia.TabIndex = 1
        Me.licencia.TabStop = False
        Me.licencia.Text = "-"
        '
        'idioma
        '
        Me.idioma.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ParametrosBindingSource, "IDIOMA", True))
        Me.idioma.Location = New System.Drawing.Point(23, 8)
        Me.idioma.Name = "idioma"
        Me.idioma.ReadOnly = True
        Me.idioma.Size = New System.Drawing.Size(100, 20)
        Me.idioma.TabIndex = 0
        Me.idioma.TabStop = False
        '
        'ParametrosBindingSource
        '
        Me.ParametrosBindingSource.DataMember = "Parametros"
        Me.ParametrosBindingSource.DataSource = Me.ParametrosDataSet
        '
        'ParametrosDataSet
        '
        Me.ParametrosDataSet.DataSetName = "ParametrosDataSet"
        Me.ParametrosDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ParametrosTableAdapter
        '
        Me.ParametrosTableAdapter.ClearBeforeFill = True
        '
        'LEBASITableAdapter
        '
        Me.LEBASITableAdapter.ClearBeforeFill = True
        '
        'LENGUAJETableAdapter
        '
        Me.LENGUAJETableAdapter.ClearBeforeFill = True
        '
        'Mensaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(354, 177)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.serie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Mensaje"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Licencias VelneDex"
        CType(Me.LENGUAJEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LENGUAJE2DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.LEBASIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametrosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametrosDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ISIUXBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Notificacion As System.Windows.Forms.NotifyIcon
    Friend WithEvents serie As System.Windows.Forms.TextBox
    Friend WithEvents ISIUXBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents idioma As System.Windows.Forms.TextBox
    Friend WithEvents ParametrosDataSet As Notificaciones.ParametrosDataSet
    Friend WithEvents ParametrosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ParametrosTableAdapter As Notificaciones.ParametrosDataSetTableAdapters.ParametrosTableAdapter
    Friend WithEvents licencia As System.Windows.Forms.TextBox
    Friend WithEvents problemalicencia As System.Windows.Forms.TextBox
    Friend WithEvents correcto As System.Windows.Forms.TextBox
    Friend WithEvents novalida As System.Windows.Forms.TextBox
    Friend WithEvents B As System.Windows.Forms.TextBox
    Friend WithEvents A As System.Windows.Forms.TextBox
    Friend WithEvents CLIENTESDataSet As Notificaciones.CLIENTESDataSet
    Friend WithEvents LEBASIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LEBASITableAdapter As Notificaciones.CLIENTESDataSetTableAdapters.LEBASITableAdapter
    Friend WithEvents DESACTIVADO As System.Windows.Forms.TextBox
    Friend WithEvents LENGUAJE2DataSet As Notificaciones.LENGUAJE2DataSet
    Friend WithEvents LENGUAJEBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LENGUAJETableAdapter As Notificaciones.LENGUAJE2DataSetTableAdapters.LENGUAJETableAdapter

End Class
