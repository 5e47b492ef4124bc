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
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B = New System.Windows.Forms.TextBox()
        Me.ISIUXBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OSRITDataSet = New Notificaciones.OSRITDataSet()
        Me.A = New System.Windows.Forms.TextBox()
        Me.C = New System.Windows.Forms.TextBox()
        Me.Notificacion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ISIUXTableAdapter = New Notificaciones.OSRITDataSetTableAdapters.ISIUXTableAdapter()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ISIUXBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OSRITDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'serie
        '
        Me.serie.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serie.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.serie.Location = New System.Drawing.Point(176, 73)
        Me.serie.MaxLength = 15
        Me.serie.Name = "serie"
        Me.serie.Size = New System.Drawing.Size(166, 25)
        Me.serie.TabIndex = 1
        Me.serie.Text = "INTRODUCE LICENCIA"
        Me.serie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(176, 125)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(168, 40)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "Aceptar"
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
        Me.Label4.Text = "Jalritix Caja Registradora"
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
        Me.Panel1.Controls.Add(Me.B)
        Me.Panel1.Controls.Add(Me.A)
        Me.Panel1.Controls.Add(Me.C)
        Me.Panel1.Location = New System.Drawing.Point(366, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 152)
        Me.Panel1.TabIndex = 24
        '
        'B
        '
        Me.B.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ISIUXBindingSource, "B", True))
        Me.B.Location = New System.Drawing.Point(129, 91)
        Me.B.Name = "B"
        Me.B.ReadOnly = True
        Me.B.Size = New System.Drawing.Size(100, 20)
        Me.B.TabIndex = 7
        Me.B.TabStop = False
        '
        'ISIUXBindingSource
        '
        Me.ISIUXBindingSource.DataMember = "ISIUX"
        Me.ISIUXBindingSource.DataSource = Me.OSRITDataSet
        '
        'OSRITDataSet
        '
        Me.OSRITDataSet.DataSetName = "OSRITDataSet"
        Me.OSRITDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'A
        '
        Me.A.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ISIUXBindingSource, "A", True))
        Me.A.Location = New System.Drawing.Point(129, 65)
        Me.A.Name = "A"
        Me.A.ReadOnly = True
        Me.A.Size = New System.Drawing.Size(100, 20)
        Me.A.TabIndex = 6
        Me.A.TabStop = False
        '
        'C
        '
        Me.C.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ISIUXBindingSource, "C", True))
        Me.C.Location = New System.Drawing.Point(23, 34)
        Me.C.Name = "C"
        Me.C.ReadOnly = True
        Me.C.Size = New System.Drawing.Size(100, 20)
        Me.C.TabIndex = 1
        Me.C.TabStop = False
        Me.C.Text = "-"
        '
        'Notificacion
        '
        Me.Notificacion.Icon = CType(resources.GetObject("Notificacion.Icon"), System.Drawing.Icon)
        '
        'ISIUXTableAdapter
        '
        Me.ISIUXTableAdapter.ClearBeforeFill = True
        '
        'Mensaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(356, 177)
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
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ISIUXBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OSRITDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents serie As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents C As System.Windows.Forms.TextBox
    Friend WithEvents B As System.Windows.Forms.TextBox
    Friend WithEvents A As System.Windows.Forms.TextBox
    Friend WithEvents Notificacion As System.Windows.Forms.NotifyIcon
    Friend WithEvents OSRITDataSet As Notificaciones.OSRITDataSet
    Friend WithEvents ISIUXBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ISIUXTableAdapter As Notificaciones.OSRITDataSetTableAdapters.ISIUXTableAdapter
End Class
