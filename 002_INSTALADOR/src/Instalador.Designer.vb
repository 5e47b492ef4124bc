<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Instalador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Instalador))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Botones = New System.Windows.Forms.Panel()
        Me.CanceFinal = New System.Windows.Forms.Button()
        Me.Siguiente = New System.Windows.Forms.Button()
        Me.Atras = New System.Windows.Forms.Button()
        Me.Paso1 = New System.Windows.Forms.Panel()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Paso2 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.acepto = New System.Windows.Forms.RadioButton()
        Me.licencia = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.paso3 = New System.Windows.Forms.Panel()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkruntime = New System.Windows.Forms.CheckBox()
        Me.chksumatra = New System.Windows.Forms.CheckBox()
        Me.chkmanual = New System.Windows.Forms.CheckBox()
        Me.chkcreator = New System.Windows.Forms.CheckBox()
        Me.chkfructus = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.paso4 = New System.Windows.Forms.Panel()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.asd = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RUTASOFTWARE = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.paso5 = New System.Windows.Forms.Panel()
        Me.PROGRESO = New System.Windows.Forms.ProgressBar()
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RichTextBox13 = New System.Windows.Forms.RichTextBox()
        Me.paso6 = New System.Windows.Forms.Panel()
        Me.df = New System.Windows.Forms.CheckBox()
        Me.RichTextBox16 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox15 = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RichTextBox14 = New System.Windows.Forms.RichTextBox()
        Me.paso7 = New System.Windows.Forms.Panel()
        Me.Radioeliminar = New System.Windows.Forms.RadioButton()
        Me.Radioreparar = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox17 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox18 = New System.Windows.Forms.RichTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RichTextBox19 = New System.Windows.Forms.RichTextBox()
        Me.paso8 = New System.Windows.Forms.Panel()
        Me.progreso1 = New System.Windows.Forms.ProgressBar()
        Me.RichTextBox20 = New System.Windows.Forms.RichTextBox()
        Me.p82 = New System.Windows.Forms.RichTextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.p83 = New System.Windows.Forms.Label()
        Me.p81 = New System.Windows.Forms.RichTextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Botones.SuspendLayout()
        Me.Paso1.SuspendLayout()
        Me.Paso2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paso3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paso4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paso5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paso6.SuspendLayout()
        Me.paso7.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paso8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(79, 38)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Instalación de  Fructus Caja Registradora"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Snow
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-4, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(206, 342)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(82, 122)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(424, 96)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = "El programa de instalación le ayuda a instalar, reparar o quitar  Fructus Caja Regi" & _
    "stradora. Para continuar, haga clic en Siguiente."
        '
        'Botones
        '
        Me.Botones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Botones.Controls.Add(Me.CanceFinal)
        Me.Botones.Controls.Add(Me.Siguiente)
        Me.Botones.Controls.Add(Me.Atras)
        Me.Botones.Location = New System.Drawing.Point(-4, 333)
        Me.Botones.Name = "Botones"
        Me.Botones.Size = New System.Drawing.Size(760, 68)
        Me.Botones.TabIndex = 4
        '
        'CanceFinal
        '
        Me.CanceFinal.Location = New System.Drawing.Point(575, 12)
        Me.CanceFinal.Name = "CanceFinal"
        Me.CanceFinal.Size = New System.Drawing.Size(152, 26)
        Me.CanceFinal.TabIndex = 2
        Me.CanceFinal.Text = "Cancelar"
        Me.CanceFinal.UseVisualStyleBackColor = True
        '
        'Siguiente
        '
        Me.Siguiente.Location = New System.Drawing.Point(417, 12)
        Me.Siguiente.Name = "Siguiente"
        Me.Siguiente.Size = New System.Drawing.Size(152, 26)
        Me.Siguiente.TabIndex = 1
        Me.Siguiente.Text = "Siguiente >"
        Me.Siguiente.UseVisualStyleBackColor = True
        '
        'Atras
        '
        Me.Atras.Enabled = False
        Me.Atras.Location = New System.Drawing.Point(259, 12)
        Me.Atras.Name = "Atras"
        Me.Atras.Size = New System.Drawing.Size(152, 26)
        Me.Atras.TabIndex = 0
        Me.Atras.Text = "< Atrás"
        Me.Atras.UseVisualStyleBackColor = True
        '
        'Paso1
        '
        Me.Paso1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Paso1.Controls.Add(Me.RichTextBox2)
        Me.Paso1.Controls.Add(Me.RichTextBox1)
        Me.Paso1.Controls.Add(Me.Label1)
        Me.Paso1.Location = New System.Drawing.Point(200, -4)
        Me.Paso1.Name = "Paso1"
        Me.Paso1.Size = New System.Drawing.Size(582, 341)
        Me.Paso1.TabIndex = 5
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(82, 214)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(424, 96)
        Me.RichTextBox2.TabIndex = 4
        Me.RichTextBox2.Text = "ADVERTENCIA: Este Programa está protegido por las leyes de derechos de Autor."
        '
        'Paso2
        '
        Me.Paso2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Paso2.Controls.Add(Me.RadioButton2)
        Me.Paso2.Controls.Add(Me.acepto)
        Me.Paso2.Controls.Add(Me.licencia)
        Me.Paso2.Controls.Add(Me.Panel1)
        Me.Paso2.Location = New System.Drawing.Point(-4, -12)
        Me.Paso2.Name = "Paso2"
        Me.Paso2.Size = New System.Drawing.Size(891, 352)
        Me.Paso2.TabIndex = 6
        Me.Paso2.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(30, 313)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(348, 20)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "No Acepto los Términos del Contrato de Licencia"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'acepto
        '
        Me.acepto.AutoSize = True
        Me.acepto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acepto.Location = New System.Drawing.Point(30, 287)
        Me.acepto.Name = "acepto"
        Me.acepto.Size = New System.Drawing.Size(323, 20)
        Me.acepto.TabIndex = 9
        Me.acepto.Text = "Acepto los términos del Contrato de Licencia"
        Me.acepto.UseVisualStyleBackColor = True
        '
        'licencia
        '
        Me.licencia.BackColor = System.Drawing.SystemColors.Info
        Me.licencia.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licencia.Location = New System.Drawing.Point(30, 114)
        Me.licencia.Name = "licencia"
        Me.licencia.ReadOnly = True
        Me.licencia.Size = New System.Drawing.Size(680, 157)
        Me.licencia.TabIndex = 8
        Me.licencia.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Snow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.RichTextBox3)
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(-25, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(782, 92)
        Me.Panel1.TabIndex = 7
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(657, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1012
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(49, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 18)
        Me.Label3.TabIndex = 1011
        Me.Label3.Text = "Contrato de Licencia"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.Snow
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(65, 45)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox3.TabIndex = 4
        Me.RichTextBox3.Text = "Lea atentamente el Siguiente Contrato de Licencia. Debe aceptarlo antes de contin" & _
    "uar."
        '
        'paso3
        '
        Me.paso3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paso3.Controls.Add(Me.RichTextBox7)
        Me.paso3.Controls.Add(Me.Panel2)
        Me.paso3.Controls.Add(Me.Panel4)
        Me.paso3.Controls.Add(Me.RichTextBox8)
        Me.paso3.Location = New System.Drawing.Point(-14, -12)
        Me.paso3.Name = "paso3"
        Me.paso3.Size = New System.Drawing.Size(877, 352)
        Me.paso3.TabIndex = 12
        Me.paso3.Visible = False
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox7.Location = New System.Drawing.Point(52, 290)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(630, 49)
        Me.RichTextBox7.TabIndex = 1015
        Me.RichTextBox7.Text = "Si desea revisar o cambiar la configuración de la instalación, haga clic en Atrás." & _
    " Haga clic en Cancelar para Salir del Programa de instalación."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkruntime)
        Me.Panel2.Controls.Add(Me.chksumatra)
        Me.Panel2.Controls.Add(Me.chkmanual)
        Me.Panel2.Controls.Add(Me.chkcreator)
        Me.Panel2.Controls.Add(Me.chkfructus)
        Me.Panel2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(51, 107)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(617, 118)
        Me.Panel2.TabIndex = 1013
        '
        'chkruntime
        '
        Me.chkruntime.AutoSize = True
        Me.chkruntime.BackColor = System.Drawing.Color.Snow
        Me.chkruntime.Checked = True
        Me.chkruntime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkruntime.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkruntime.Location = New System.Drawing.Point(1, 90)
        Me.chkruntime.Name = "chkruntime"
        Me.chkruntime.Size = New System.Drawing.Size(341, 20)
        Me.chkruntime.TabIndex = 1019
        Me.chkruntime.TabStop = False
        Me.chkruntime.Text = "Instalar Microsoft SQL Server Compact 3.5 SP2"
        Me.chkruntime.UseVisualStyleBackColor = False
        '
        'chksumatra
        '
        Me.chksumatra.AutoSize = True
        Me.chksumatra.BackColor = System.Drawing.Color.Snow
        Me.chksumatra.Checked = True
        Me.chksumatra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksumatra.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksumatra.Location = New System.Drawing.Point(1, 69)
        Me.chksumatra.Name = "chksumatra"
        Me.chksumatra.Size = New System.Drawing.Size(246, 20)
        Me.chksumatra.TabIndex = 1018
        Me.chksumatra.TabStop = False
        Me.chksumatra.Text = "Instalar Visor PDF (Sumatra PDF)"
        Me.chksumatra.UseVisualStyleBackColor = False
        '
        'chkmanual
        '
        Me.chkmanual.AutoSize = True
        Me.chkmanual.Checked = True
        Me.chkmanual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkmanual.Location = New System.Drawing.Point(1, 25)
        Me.chkmanual.Name = "chkmanual"
        Me.chkmanual.Size = New System.Drawing.Size(281, 22)
        Me.chkmanual.TabIndex = 2
        Me.chkmanual.TabStop = False
        Me.chkmanual.Text = "Instalar Documentación, Manuales y Ayuda."
        Me.chkmanual.UseVisualStyleBackColor = True
        '
        'chkcreator
        '
        Me.chkcreator.AutoSize = True
        Me.chkcreator.BackColor = System.Drawing.Color.Snow
        Me.chkcreator.Checked = True
        Me.chkcreator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkcreator.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcreator.Location = New System.Drawing.Point(1, 48)
        Me.chkcreator.Name = "chkcreator"
        Me.chkcreator.Size = New System.Drawing.Size(273, 20)
        Me.chkcreator.TabIndex = 1017
        Me.chkcreator.TabStop = False
        Me.chkcreator.Text = "Instalar Impresora PDF (PDF Creator)"
        Me.chkcreator.UseVisualStyleBackColor = False
        '
        'chkfructus
        '
        Me.chkfructus.AutoSize = True
        Me.chkfructus.Checked = True
        Me.chkfructus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfructus.Enabled = False
        Me.chkfructus.Location = New System.Drawing.Point(1, 3)
        Me.chkfructus.Name = "chkfructus"
        Me.chkfructus.Size = New System.Drawing.Size(233, 22)
        Me.chkfructus.TabIndex = 0
        Me.chkfructus.TabStop = False
        Me.chkfructus.Text = "Instalar Fructus Caja Registradora."
        Me.chkfructus.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Snow
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.RichTextBox9)
        Me.Panel4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(-25, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(782, 92)
        Me.Panel4.TabIndex = 7
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(669, 9)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 1012
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(49, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(301, 18)
        Me.Label4.TabIndex = 1011
        Me.Label4.Text = "Seleccione componentes a Instalar "
        '
        'RichTextBox9
        '
        Me.RichTextBox9.BackColor = System.Drawing.Color.Snow
        Me.RichTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox9.Location = New System.Drawing.Point(65, 48)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox9.TabIndex = 4
        Me.RichTextBox9.Text = "Seleccione entre las siguientes opciones a instalar."
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox8.Location = New System.Drawing.Point(51, 260)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox8.TabIndex = 1016
        Me.RichTextBox8.Text = "Haga clic en Siguiente para continuar con la Instalación."
        '
        'paso4
        '
        Me.paso4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paso4.Controls.Add(Me.RichTextBox5)
        Me.paso4.Controls.Add(Me.asd)
        Me.paso4.Controls.Add(Me.GroupBox1)
        Me.paso4.Controls.Add(Me.Panel3)
        Me.paso4.Location = New System.Drawing.Point(-15, -12)
        Me.paso4.Name = "paso4"
        Me.paso4.Size = New System.Drawing.Size(823, 352)
        Me.paso4.TabIndex = 13
        Me.paso4.Visible = False
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox5.Location = New System.Drawing.Point(38, 156)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(630, 49)
        Me.RichTextBox5.TabIndex = 10
        Me.RichTextBox5.Text = "Si desea revisar o cambiar la configuración de la instalación, haga clic en Atrás." & _
    " Haga clic en Cancelar para Salir del Programa de instalación."
        '
        'asd
        '
        Me.asd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.asd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.asd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.asd.Location = New System.Drawing.Point(38, 117)
        Me.asd.Name = "asd"
        Me.asd.Size = New System.Drawing.Size(542, 49)
        Me.asd.TabIndex = 9
        Me.asd.Text = "Haga clic en Instalar para Comenzar la Instalación."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RUTASOFTWARE)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(37, 222)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(684, 80)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ruta de Instalación"
        '
        'RUTASOFTWARE
        '
        Me.RUTASOFTWARE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RUTASOFTWARE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RUTASOFTWARE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RUTASOFTWARE.Location = New System.Drawing.Point(43, 37)
        Me.RUTASOFTWARE.Name = "RUTASOFTWARE"
        Me.RUTASOFTWARE.ReadOnly = True
        Me.RUTASOFTWARE.Size = New System.Drawing.Size(371, 16)
        Me.RUTASOFTWARE.TabIndex = 1013
        Me.RUTASOFTWARE.Text = "c:/"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Snow
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.RichTextBox6)
        Me.Panel3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(-25, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(782, 92)
        Me.Panel3.TabIndex = 7
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(669, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 1012
        Me.PictureBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(49, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(316, 18)
        Me.Label2.TabIndex = 1011
        Me.Label2.Text = "Preparando para Instalar el Programa"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.Color.Snow
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox6.Location = New System.Drawing.Point(65, 48)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox6.TabIndex = 4
        Me.RichTextBox6.Text = "El Programa de instalación se está preparando para iniciar la instalación."
        '
        'paso5
        '
        Me.paso5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paso5.Controls.Add(Me.PROGRESO)
        Me.paso5.Controls.Add(Me.RichTextBox11)
        Me.paso5.Controls.Add(Me.RichTextBox12)
        Me.paso5.Controls.Add(Me.Panel6)
        Me.paso5.Location = New System.Drawing.Point(-16, -12)
        Me.paso5.Name = "paso5"
        Me.paso5.Size = New System.Drawing.Size(855, 353)
        Me.paso5.TabIndex = 14
        Me.paso5.Visible = False
        '
        'PROGRESO
        '
        Me.PROGRESO.Location = New System.Drawing.Point(57, 221)
        Me.PROGRESO.Name = "PROGRESO"
        Me.PROGRESO.Size = New System.Drawing.Size(626, 21)
        Me.PROGRESO.TabIndex = 11
        '
        'RichTextBox11
        '
        Me.RichTextBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox11.Location = New System.Drawing.Point(55, 176)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.Size = New System.Drawing.Size(605, 49)
        Me.RichTextBox11.TabIndex = 10
        Me.RichTextBox11.Text = "Estado:"
        '
        'RichTextBox12
        '
        Me.RichTextBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox12.Location = New System.Drawing.Point(38, 117)
        Me.RichTextBox12.Name = "RichTextBox12"
        Me.RichTextBox12.Size = New System.Drawing.Size(530, 49)
        Me.RichTextBox12.TabIndex = 9
        Me.RichTextBox12.Text = "Espere mientras el programa de instalación instala  Fructus Caja Registradora. Es" & _
    "ta operación tardará unos minutos."
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Snow
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PictureBox5)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.RichTextBox13)
        Me.Panel6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(-25, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(782, 92)
        Me.Panel6.TabIndex = 7
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(669, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 1012
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(49, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(326, 18)
        Me.Label5.TabIndex = 1011
        Me.Label5.Text = "Instalando  Fructus Caja Registradora."
        '
        'RichTextBox13
        '
        Me.RichTextBox13.BackColor = System.Drawing.Color.Snow
        Me.RichTextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox13.Location = New System.Drawing.Point(65, 48)
        Me.RichTextBox13.Name = "RichTextBox13"
        Me.RichTextBox13.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox13.TabIndex = 4
        Me.RichTextBox13.Text = "El programa de Instalación instalará los componentes seleccionados."
        '
        'paso6
        '
        Me.paso6.Controls.Add(Me.df)
        Me.paso6.Controls.Add(Me.RichTextBox16)
        Me.paso6.Controls.Add(Me.RichTextBox15)
        Me.paso6.Controls.Add(Me.Label6)
        Me.paso6.Controls.Add(Me.RichTextBox14)
        Me.paso6.Location = New System.Drawing.Point(207, -13)
        Me.paso6.Name = "paso6"
        Me.paso6.Size = New System.Drawing.Size(558, 362)
        Me.paso6.TabIndex = 15
        Me.paso6.Visible = False
        '
        'df
        '
        Me.df.AutoSize = True
        Me.df.Checked = True
        Me.df.CheckState = System.Windows.Forms.CheckState.Checked
        Me.df.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df.Location = New System.Drawing.Point(78, 262)
        Me.df.Name = "df"
        Me.df.Size = New System.Drawing.Size(307, 20)
        Me.df.TabIndex = 1016
        Me.df.Text = "Acceso directo  Fructus Caja Registradora"
        Me.df.UseVisualStyleBackColor = True
        '
        'RichTextBox16
        '
        Me.RichTextBox16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox16.Location = New System.Drawing.Point(48, 228)
        Me.RichTextBox16.Name = "RichTextBox16"
        Me.RichTextBox16.Size = New System.Drawing.Size(459, 49)
        Me.RichTextBox16.TabIndex = 1015
        Me.RichTextBox16.Text = "¿Desea crear accesos directos en el Escritorio?"
        '
        'RichTextBox15
        '
        Me.RichTextBox15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox15.Location = New System.Drawing.Point(48, 133)
        Me.RichTextBox15.Name = "RichTextBox15"
        Me.RichTextBox15.Size = New System.Drawing.Size(459, 49)
        Me.RichTextBox15.TabIndex = 1014
        Me.RichTextBox15.Text = "Recuerde que para modificar, reparar y eliminar este programa necesitará el disco" & _
    " de instalación."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(438, 18)
        Me.Label6.TabIndex = 1013
        Me.Label6.Text = "Instalación de  Fructus Caja Registradora Finalizada"
        '
        'RichTextBox14
        '
        Me.RichTextBox14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox14.Location = New System.Drawing.Point(48, 78)
        Me.RichTextBox14.Name = "RichTextBox14"
        Me.RichTextBox14.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox14.TabIndex = 1012
        Me.RichTextBox14.Text = "Todos los Procesos se han Realizado Correctamente."
        '
        'paso7
        '
        Me.paso7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paso7.Controls.Add(Me.Radioeliminar)
        Me.paso7.Controls.Add(Me.Radioreparar)
        Me.paso7.Controls.Add(Me.PictureBox7)
        Me.paso7.Controls.Add(Me.PictureBox8)
        Me.paso7.Controls.Add(Me.RichTextBox17)
        Me.paso7.Controls.Add(Me.RichTextBox18)
        Me.paso7.Controls.Add(Me.Panel7)
        Me.paso7.Location = New System.Drawing.Point(-17, -12)
        Me.paso7.Name = "paso7"
        Me.paso7.Size = New System.Drawing.Size(834, 345)
        Me.paso7.TabIndex = 16
        Me.paso7.Visible = False
        '
        'Radioeliminar
        '
        Me.Radioeliminar.AutoSize = True
        Me.Radioeliminar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radioeliminar.Location = New System.Drawing.Point(68, 221)
        Me.Radioeliminar.Name = "Radioeliminar"
        Me.Radioeliminar.Size = New System.Drawing.Size(189, 22)
        Me.Radioeliminar.TabIndex = 1017
        Me.Radioeliminar.Text = "Eliminar Instalación"
        Me.Radioeliminar.UseVisualStyleBackColor = True
        '
        'Radioreparar
        '
        Me.Radioreparar.AutoSize = True
        Me.Radioreparar.Checked = True
        Me.Radioreparar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radioreparar.Location = New System.Drawing.Point(68, 107)
        Me.Radioreparar.Name = "Radioreparar"
        Me.Radioreparar.Size = New System.Drawing.Size(193, 22)
        Me.Radioreparar.TabIndex = 1016
        Me.Radioreparar.TabStop = True
        Me.Radioreparar.Text = "Reinstalar y Reparar"
        Me.Radioreparar.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(68, 145)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(56, 53)
        Me.PictureBox7.TabIndex = 1015
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox8.Location = New System.Drawing.Point(68, 256)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(56, 52)
        Me.PictureBox8.TabIndex = 1014
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox17
        '
        Me.RichTextBox17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox17.Location = New System.Drawing.Point(168, 278)
        Me.RichTextBox17.Name = "RichTextBox17"
        Me.RichTextBox17.Size = New System.Drawing.Size(476, 49)
        Me.RichTextBox17.TabIndex = 10
        Me.RichTextBox17.Text = "Elimina  Fructus Caja Registradora del Equipo."
        '
        'RichTextBox18
        '
        Me.RichTextBox18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox18.Location = New System.Drawing.Point(168, 149)
        Me.RichTextBox18.Name = "RichTextBox18"
        Me.RichTextBox18.Size = New System.Drawing.Size(476, 49)
        Me.RichTextBox18.TabIndex = 9
        Me.RichTextBox18.Text = "Repara los errores de instalación del programa. Con esta opción se reparan los ar" & _
    "chivos, accesos directos y entradas del registro que faltan o están dañadas."
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Snow
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.PictureBox6)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.RichTextBox19)
        Me.Panel7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(-25, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(782, 92)
        Me.Panel7.TabIndex = 7
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(669, 9)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 1012
        Me.PictureBox6.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(49, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 18)
        Me.Label7.TabIndex = 1011
        Me.Label7.Text = "Mantenimiento del Programa"
        '
        'RichTextBox19
        '
        Me.RichTextBox19.BackColor = System.Drawing.Color.Snow
        Me.RichTextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox19.Location = New System.Drawing.Point(65, 48)
        Me.RichTextBox19.Name = "RichTextBox19"
        Me.RichTextBox19.Size = New System.Drawing.Size(542, 49)
        Me.RichTextBox19.TabIndex = 4
        Me.RichTextBox19.Text = "Reparar o Eliminar el Programa."
        '
        'paso8
        '
        Me.paso8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paso8.Controls.Add(Me.progreso1)
        Me.paso8.Controls.Add(Me.RichTextBox20)
        Me.paso8.Controls.Add(Me.p82)
        Me.paso8.Controls.Add(Me.Panel8)
        Me.paso8.Location = New System.Drawing.Point(-17, -12)
        Me.paso8.Name = "paso8"
        Me.paso8.Size = New System.Drawing.Size(814, 436)
        Me.paso8.TabIndex = 17
        Me.paso8.Visible = False
        '
        'progreso1
        '
        Me.progreso1.Location = New System.Drawing.Point(57, 221)
        Me.progreso1.Name = "progreso1"
        Me.progreso1.Size = New System.Drawing.Size(626, 21)
        Me.progreso1.TabIndex = 11
        '
        'RichTextBox20
        '
        Me.RichTextBox20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox20.Location = New System.Drawing.Point(55, 176)
        Me.RichTextBox20.Name = "RichTextBox20"
        Me.RichTextBox20.Size = New System.Drawing.Size(605, 49)
        Me.RichTextBox20.TabIndex = 10
        Me.RichTextBox20.Text = "Estado:"
        '
        'p82
        '
        Me.p82.BackColor = System.Drawing.Color.WhiteSmoke
        Me.p82.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.p82.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p82.Location = New System.Drawing.Point(38, 117)
        Me.p82.Name = "p82"
        Me.p82.Size = New System.Drawing.Size(531, 49)
        Me.p82.TabIndex = 9
        Me.p82.Text = "Espere mientras el programa de instalación repara  Fructus Caja Registradora. Est" & _
    "a operación tardará unos minutos."
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Snow
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.PictureBox9)
        Me.Panel8.Controls.Add(Me.p83)
        Me.Panel8.Controls.Add(Me.p81)
        Me.Panel8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(-25, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(782, 92)
        Me.Panel8.TabIndex = 7
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(669, 9)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(118, 77)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 1012
        Me.PictureBox9.TabStop = False
        '
        'p83
        '
        Me.p83.AutoSize = True
        Me.p83.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p83.Location = New System.Drawing.Point(49, 16)
        Me.p83.Name = "p83"
        Me.p83.Size = New System.Drawing.Size(199, 18)
        Me.p83.TabIndex = 1011
        Me.p83.Text = "Reparando el programa"
        '
        'p81
        '
        Me.p81.BackColor = System.Drawing.Color.Snow
        Me.p81.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.p81.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p81.Location = New System.Drawing.Point(65, 48)
        Me.p81.Name = "p81"
        Me.p81.Size = New System.Drawing.Size(542, 49)
        Me.p81.TabIndex = 4
        Me.p81.Text = "El programa de Instalación reparará Fructus Caja Registradora."
        '
        'Instalador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(740, 383)
        Me.Controls.Add(Me.Paso2)
        Me.Controls.Add(Me.paso3)
        Me.Controls.Add(Me.Botones)
        Me.Controls.Add(Me.paso8)
        Me.Controls.Add(Me.paso7)
        Me.Controls.Add(Me.paso6)
        Me.Controls.Add(Me.paso5)
        Me.Controls.Add(Me.paso4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Paso1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Instalador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalador Fructus Caja Registradora"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Botones.ResumeLayout(False)
        Me.Paso1.ResumeLayout(False)
        Me.Paso1.PerformLayout()
        Me.Paso2.ResumeLayout(False)
        Me.Paso2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paso3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paso4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paso5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paso6.ResumeLayout(False)
        Me.paso6.PerformLayout()
        Me.paso7.ResumeLayout(False)
        Me.paso7.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paso8.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Botones As System.Windows.Forms.Panel
    Friend WithEvents Paso1 As System.Windows.Forms.Panel
    Friend WithEvents Atras As System.Windows.Forms.Button
    Friend WithEvents CanceFinal As System.Windows.Forms.Button
    Friend WithEvents Siguiente As System.Windows.Forms.Button
    Friend WithEvents Paso2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents acepto As System.Windows.Forms.RadioButton
    Friend WithEvents licencia As System.Windows.Forms.RichTextBox
    Friend WithEvents paso3 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkmanual As System.Windows.Forms.CheckBox
    Friend WithEvents chkfructus As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox9 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox8 As System.Windows.Forms.RichTextBox
    Friend WithEvents paso4 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents asd As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RUTASOFTWARE As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents paso5 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox12 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox13 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox11 As System.Windows.Forms.RichTextBox
    Friend WithEvents PROGRESO As System.Windows.Forms.ProgressBar
    Friend WithEvents paso6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox14 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox16 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox15 As System.Windows.Forms.RichTextBox
    Friend WithEvents df As System.Windows.Forms.CheckBox
    Friend WithEvents paso7 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox18 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox19 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox17 As System.Windows.Forms.RichTextBox
    Friend WithEvents Radioeliminar As System.Windows.Forms.RadioButton
    Friend WithEvents Radioreparar As System.Windows.Forms.RadioButton
    Friend WithEvents paso8 As System.Windows.Forms.Panel
    Friend WithEvents progreso1 As System.Windows.Forms.ProgressBar
    Friend WithEvents RichTextBox20 As System.Windows.Forms.RichTextBox
    Friend WithEvents p82 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents p83 As System.Windows.Forms.Label
    Friend WithEvents p81 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkruntime As System.Windows.Forms.CheckBox
    Friend WithEvents chksumatra As System.Windows.Forms.CheckBox
    Friend WithEvents chkcreator As System.Windows.Forms.CheckBox

End Class
