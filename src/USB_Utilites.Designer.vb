<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class USB_Utilites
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(USB_Utilites))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.actualizar = New System.Windows.Forms.PictureBox()
        Me.Porcentaje_usado = New System.Windows.Forms.Label()
        Me.Espacio_libre_barra = New System.Windows.Forms.ProgressBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Formato = New System.Windows.Forms.Label()
        Me.Espacio_libre = New System.Windows.Forms.Label()
        Me.Espacio_usado = New System.Windows.Forms.Label()
        Me.Espacio_total = New System.Windows.Forms.Label()
        Me.Nombre = New System.Windows.Forms.Label()
        Me.Unidad = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Desparchar = New System.Windows.Forms.Button()
        Me.Parchar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cambiar_nombre_USB = New System.Windows.Forms.Button()
        Me.Nombre_del_USB = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Registro = New System.Windows.Forms.ListBox()
        Me.Desinfectar = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.seleccione_carpeta = New System.Windows.Forms.Button()
        Me.desocultar = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.personalizado = New System.Windows.Forms.RadioButton()
        Me.subcarpetas = New System.Windows.Forms.RadioButton()
        Me.Raiz = New System.Windows.Forms.RadioButton()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Porcentaje = New System.Windows.Forms.Label()
        Me.archivo_actual = New System.Windows.Forms.Label()
        Me.Registro_backups = New System.Windows.Forms.ListBox()
        Me.restaurar_copia = New System.Windows.Forms.Button()
        Me.backups_barra = New System.Windows.Forms.ProgressBar()
        Me.realizar_backup = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Publicidad = New System.Windows.Forms.WebBrowser()
        Me.navegar_listo = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Antivirus = New System.Windows.Forms.LinkLabel()
        Me.Visitanos = New System.Windows.Forms.LinkLabel()
        Me.seleccionador_carpeta = New System.Windows.Forms.FolderBrowserDialog()
        Me.backup_nombre = New System.Windows.Forms.FolderBrowserDialog()
        Me.tiempo = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.actualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(378, 211)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.actualizar)
        Me.TabPage1.Controls.Add(Me.Porcentaje_usado)
        Me.TabPage1.Controls.Add(Me.Espacio_libre_barra)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Formato)
        Me.TabPage1.Controls.Add(Me.Espacio_libre)
        Me.TabPage1.Controls.Add(Me.Espacio_usado)
        Me.TabPage1.Controls.Add(Me.Espacio_total)
        Me.TabPage1.Controls.Add(Me.Nombre)
        Me.TabPage1.Controls.Add(Me.Unidad)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(370, 182)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Información"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(297, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Actualizar:"
        '
        'actualizar
        '
        Me.actualizar.Image = CType(resources.GetObject("actualizar.Image"), System.Drawing.Image)
        Me.actualizar.Location = New System.Drawing.Point(314, 19)
        Me.actualizar.Name = "actualizar"
        Me.actualizar.Size = New System.Drawing.Size(25, 26)
        Me.actualizar.TabIndex = 19
        Me.actualizar.TabStop = False
        '
        'Porcentaje_usado
        '
        Me.Porcentaje_usado.Location = New System.Drawing.Point(16, 142)
        Me.Porcentaje_usado.Name = "Porcentaje_usado"
        Me.Porcentaje_usado.Size = New System.Drawing.Size(198, 16)
        Me.Porcentaje_usado.TabIndex = 17
        Me.Porcentaje_usado.Text = "Porcentaje usado"
        '
        'Espacio_libre_barra
        '
        Me.Espacio_libre_barra.Location = New System.Drawing.Point(16, 161)
        Me.Espacio_libre_barra.Name = "Espacio_libre_barra"
        Me.Espacio_libre_barra.Size = New System.Drawing.Size(337, 15)
        Me.Espacio_libre_barra.TabIndex = 16
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(217, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 130)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Formato
        '
        Me.Formato.Location = New System.Drawing.Point(16, 118)
        Me.Formato.Name = "Formato"
        Me.Formato.Size = New System.Drawing.Size(198, 13)
        Me.Formato.TabIndex = 14
        Me.Formato.Text = "Formato"
        '
        'Espacio_libre
        '
        Me.Espacio_libre.Location = New System.Drawing.Point(16, 95)
        Me.Espacio_libre.Name = "Espacio_libre"
        Me.Espacio_libre.Size = New System.Drawing.Size(199, 13)
        Me.Espacio_libre.TabIndex = 13
        Me.Espacio_libre.Text = "Espacio libre"
        '
        'Espacio_usado
        '
        Me.Espacio_usado.Location = New System.Drawing.Point(16, 73)
        Me.Espacio_usado.Name = "Espacio_usado"
        Me.Espacio_usado.Size = New System.Drawing.Size(198, 13)
        Me.Espacio_usado.TabIndex = 12
        Me.Espacio_usado.Text = "Espacio usado"
        '
        'Espacio_total
        '
        Me.Espacio_total.Location = New System.Drawing.Point(16, 51)
        Me.Espacio_total.Name = "Espacio_total"
        Me.Espacio_total.Size = New System.Drawing.Size(198, 13)
        Me.Espacio_total.TabIndex = 11
        Me.Espacio_total.Text = "Espacio total"
        '
        'Nombre
        '
        Me.Nombre.Location = New System.Drawing.Point(83, 25)
        Me.Nombre.Name = "Nombre"
        Me.Nombre.Size = New System.Drawing.Size(132, 13)
        Me.Nombre.TabIndex = 10
        Me.Nombre.Text = "Nombre"
        '
        'Unidad
        '
        Me.Unidad.Location = New System.Drawing.Point(16, 25)
        Me.Unidad.Name = "Unidad"
        Me.Unidad.Size = New System.Drawing.Size(68, 13)
        Me.Unidad.TabIndex = 9
        Me.Unidad.Text = "Unidad"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Desparchar)
        Me.TabPage2.Controls.Add(Me.Parchar)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(370, 182)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Parche USB"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Desparchar
        '
        Me.Desparchar.Location = New System.Drawing.Point(192, 156)
        Me.Desparchar.Name = "Desparchar"
        Me.Desparchar.Size = New System.Drawing.Size(75, 23)
        Me.Desparchar.TabIndex = 2
        Me.Desparchar.Text = "Desparchar"
        Me.Desparchar.UseVisualStyleBackColor = True
        '
        'Parchar
        '
        Me.Parchar.Location = New System.Drawing.Point(273, 156)
        Me.Parchar.Name = "Parchar"
        Me.Parchar.Size = New System.Drawing.Size(75, 23)
        Me.Parchar.TabIndex = 1
        Me.Parchar.Text = "Parchar"
        Me.Parchar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Atención, este parche impedirá que en su dispositivo USB se cree el " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "archivo auto" & _
            "run.inf."
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Cambiar_nombre_USB)
        Me.TabPage3.Controls.Add(Me.Nombre_del_USB)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(370, 182)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Nombre del USB"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nombre:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Esta opción le permite cambiar el nombre de su dispositivo."
        '
        'Cambiar_nombre_USB
        '
        Me.Cambiar_nombre_USB.Location = New System.Drawing.Point(258, 149)
        Me.Cambiar_nombre_USB.Name = "Cambiar_nombre_USB"
        Me.Cambiar_nombre_USB.Size = New System.Drawing.Size(100, 23)
        Me.Cambiar_nombre_USB.TabIndex = 1
        Me.Cambiar_nombre_USB.Text = "Cambiar"
        Me.Cambiar_nombre_USB.UseVisualStyleBackColor = True
        '
        'Nombre_del_USB
        '
        Me.Nombre_del_USB.Location = New System.Drawing.Point(16, 66)
        Me.Nombre_del_USB.Name = "Nombre_del_USB"
        Me.Nombre_del_USB.Size = New System.Drawing.Size(345, 20)
        Me.Nombre_del_USB.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Registro)
        Me.TabPage4.Controls.Add(Me.Desinfectar)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(370, 182)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Desinfectar"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(363, 39)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Esta opción le permitirá eliminar los virus alojados en las carpetas: Recycler," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recycled y MSOCache." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per" & _
            "o no impedirá que se vuelvan a crear."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Registro:"
        '
        'Registro
        '
        Me.Registro.FormattingEnabled = True
        Me.Registro.Location = New System.Drawing.Point(7, 115)
        Me.Registro.Name = "Registro"
        Me.Registro.Size = New System.Drawing.Size(360, 56)
        Me.Registro.TabIndex = 2
        '
        'Desinfectar
        '
        Me.Desinfectar.Location = New System.Drawing.Point(7, 60)
        Me.Desinfectar.Name = "Desinfectar"
        Me.Desinfectar.Size = New System.Drawing.Size(360, 23)
        Me.Desinfectar.TabIndex = 0
        Me.Desinfectar.Text = "Iniciar"
        Me.Desinfectar.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.seleccione_carpeta)
        Me.TabPage6.Controls.Add(Me.desocultar)
        Me.TabPage6.Controls.Add(Me.Label11)
        Me.TabPage6.Controls.Add(Me.personalizado)
        Me.TabPage6.Controls.Add(Me.subcarpetas)
        Me.TabPage6.Controls.Add(Me.Raiz)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(370, 182)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Desocultar"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'seleccione_carpeta
        '
        Me.seleccione_carpeta.Enabled = False
        Me.seleccione_carpeta.Location = New System.Drawing.Point(193, 147)
        Me.seleccione_carpeta.Name = "seleccione_carpeta"
        Me.seleccione_carpeta.Size = New System.Drawing.Size(155, 23)
        Me.seleccione_carpeta.TabIndex = 6
        Me.seleccione_carpeta.Text = "Seleccione la carpeta"
        Me.seleccione_carpeta.UseVisualStyleBackColor = True
        '
        'desocultar
        '
        Me.desocultar.Location = New System.Drawing.Point(19, 147)
        Me.desocultar.Name = "desocultar"
        Me.desocultar.Size = New System.Drawing.Size(75, 23)
        Me.desocultar.TabIndex = 4
        Me.desocultar.Text = "Iniciar"
        Me.desocultar.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(363, 26)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Esta opción le permitirá hacer visibles los archivos y carpetas ocultos de su " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dispositivo. Por fav" & _
            "or seleccione el modo en que desee hacerlo."
        '
        'personalizado
        '
        Me.personalizado.AutoSize = True
        Me.personalizado.Location = New System.Drawing.Point(19, 90)
        Me.personalizado.Name = "personalizado"
        Me.personalizado.Size = New System.Drawing.Size(91, 17)
        Me.personalizado.TabIndex = 2
        Me.personalizado.Text = "Personalizado"
        Me.personalizado.UseVisualStyleBackColor = True
        '
        'subcarpetas
        '
        Me.subcarpetas.AutoSize = True
        Me.subcarpetas.Location = New System.Drawing.Point(19, 67)
        Me.subcarpetas.Name = "subcarpetas"
        Me.subcarpetas.Size = New System.Drawing.Size(85, 17)
        Me.subcarpetas.TabIndex = 1
        Me.subcarpetas.Text = "Subcarpetas"
        Me.subcarpetas.UseVisualStyleBackColor = True
        '
        'Raiz
        '
        Me.Raiz.AutoSize = True
        Me.Raiz.Checked = True
        Me.Raiz.Location = New System.Drawing.Point(19, 44)
        Me.Raiz.Name = "Raiz"
        Me.Raiz.Size = New System.Drawing.Size(67, 17)
        Me.Raiz.TabIndex = 0
        Me.Raiz.TabStop = True
        Me.Raiz.Text = "Sólo raíz"
        Me.Raiz.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Porcentaje)
        Me.TabPage8.Controls.Add(Me.archivo_actual)
        Me.TabPage8.Controls.Add(Me.Registro_backups)
        Me.TabPage8.Controls.Add(Me.restaurar_copia)
        Me.TabPage8.Controls.Add(Me.backups_barra)
        Me.TabPage8.Controls.Add(Me.realizar_backup)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(370, 182)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Backups"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Porcentaje
        '
        Me.Porcentaje.Location = New System.Drawing.Point(263, 50)
        Me.Porcentaje.Name = "Porcentaje"
        Me.Porcentaje.Size = New System.Drawing.Size(93, 13)
        Me.Porcentaje.TabIndex = 5
        Me.Porcentaje.Text = "Porcentaje:"
        '
        'archivo_actual
        '
        Me.archivo_actual.AutoSize = True
        Me.archivo_actual.Location = New System.Drawing.Point(12, 50)
        Me.archivo_actual.Name = "archivo_actual"
        Me.archivo_actual.Size = New System.Drawing.Size(46, 13)
        Me.archivo_actual.TabIndex = 4
        Me.archivo_actual.Text = "Archivo:"
        '
        'Registro_backups
        '
        Me.Registro_backups.FormattingEnabled = True
        Me.Registro_backups.HorizontalScrollbar = True
        Me.Registro_backups.Location = New System.Drawing.Point(12, 69)
        Me.Registro_backups.Name = "Registro_backups"
        Me.Registro_backups.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Registro_backups.Size = New System.Drawing.Size(344, 82)
        Me.Registro_backups.TabIndex = 3
        '
        'restaurar_copia
        '
        Me.restaurar_copia.Location = New System.Drawing.Point(247, 13)
        Me.restaurar_copia.Name = "restaurar_copia"
        Me.restaurar_copia.Size = New System.Drawing.Size(109, 23)
        Me.restaurar_copia.TabIndex = 2
        Me.restaurar_copia.Text = "Restaurar Copia"
        Me.restaurar_copia.UseVisualStyleBackColor = True
        '
        'backups_barra
        '
        Me.backups_barra.Location = New System.Drawing.Point(12, 157)
        Me.backups_barra.Name = "backups_barra"
        Me.backups_barra.Size = New System.Drawing.Size(344, 13)
        Me.backups_barra.TabIndex = 1
        '
        'realizar_backup
        '
        Me.realizar_backup.Location = New System.Drawing.Point(12, 13)
        Me.realizar_backup.Name = "realizar_backup"
        Me.realizar_backup.Size = New System.Drawing.Size(109, 23)
        Me.realizar_backup.TabIndex = 0
        Me.realizar_backup.Text = "Realizar Copia"
        Me.realizar_backup.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Publicidad)
        Me.TabPage7.Controls.Add(Me.navegar_listo)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(370, 182)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Apóyanos"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Publicidad
        '
        Me.Publicidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Publicidad.Location = New System.Drawing.Point(0, 0)
        Me.Publicidad.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Publicidad.Name = "Publicidad"
        Me.Publicidad.ScrollBarsEnabled = False
        Me.Publicidad.Size = New System.Drawing.Size(370, 182)
        Me.Publicidad.TabIndex = 0
        Me.Publicidad.Url = New System.Uri("http://www.ejemplolabs.example/publicidad.html", System.UriKind.Absolute)
        '
        'navegar_listo
        '
        Me.navegar_listo.AutoSize = True
        Me.navegar_listo.Location = New System.Drawing.Point(165, 153)
        Me.navegar_listo.Name = "navegar_listo"
        Me.navegar_listo.Size = New System.Drawing.Size(21, 13)
        Me.navegar_listo.TabIndex = 4
        Me.navegar_listo.Text = "No"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.PictureBox4)
        Me.TabPage5.Controls.Add(Me.PictureBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(370, 182)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Acerca de ..."
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 74)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Información"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 52)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Creador: Autor Ejemplo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compañia: Ejemplo Labs" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Version: 1.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hecho en México"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 76)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Agrediciminetos"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 52)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Mateo   (Beta-Tester/Ortografía) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lucas   (Beta-Tester) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dana-X    (Ortografía) " & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elena    (Por ser mi beffa :D)"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(231, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(136, 121)
        Me.PictureBox4.TabIndex = 44
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(231, 130)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(136, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 42
        Me.PictureBox2.TabStop = False
        '
        'Antivirus
        '
        Me.Antivirus.AutoSize = True
        Me.Antivirus.Location = New System.Drawing.Point(13, 222)
        Me.Antivirus.Name = "Antivirus"
        Me.Antivirus.Size = New System.Drawing.Size(87, 13)
        Me.Antivirus.TabIndex = 2
        Me.Antivirus.TabStop = True
        Me.Antivirus.Text = "Antivirus gratis !!!"
        '
        'Visitanos
        '
        Me.Visitanos.AutoSize = True
        Me.Visitanos.Location = New System.Drawing.Point(299, 222)
        Me.Visitanos.Name = "Visitanos"
        Me.Visitanos.Size = New System.Drawing.Size(91, 13)
        Me.Visitanos.TabIndex = 3
        Me.Visitanos.TabStop = True
        Me.Visitanos.Text = "Soporte técnico..."
        '
        'seleccionador_carpeta
        '
        Me.seleccionador_carpeta.Description = "Seleccione la carpeta donde desea hacer visibles sus archivos:"
        Me.seleccionador_carpeta.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'backup_nombre
        '
        Me.backup_nombre.Description = "Seleccione donde desea guardar o de donde desea restaurar su backup"
        '
        'USB_Utilites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 237)
        Me.Controls.Add(Me.Visitanos)
        Me.Controls.Add(Me.Antivirus)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "USB_Utilites"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "USB Utilities"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.actualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Porcentaje_usado As System.Windows.Forms.Label
    Friend WithEvents Espacio_libre_barra As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Formato As System.Windows.Forms.Label
    Friend WithEvents Espacio_libre As System.Windows.Forms.Label
    Friend WithEvents Espacio_usado As System.Windows.Forms.Label
    Friend WithEvents Espacio_total As System.Windows.Forms.Label
    Friend WithEvents Nombre As System.Windows.Forms.Label
    Friend WithEvents Unidad As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Parchar As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Nombre_del_USB As System.Windows.Forms.TextBox
    Friend WithEvents Cambiar_nombre_USB As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Registro As System.Windows.Forms.ListBox
    Friend WithEvents Desinfectar As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Antivirus As System.Windows.Forms.LinkLabel
    Friend WithEvents Visitanos As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Publicidad As System.Windows.Forms.WebBrowser
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Desparchar As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents personalizado As System.Windows.Forms.RadioButton
    Friend WithEvents subcarpetas As System.Windows.Forms.RadioButton
    Friend WithEvents Raiz As System.Windows.Forms.RadioButton
    Friend WithEvents desocultar As System.Windows.Forms.Button
    Friend WithEvents seleccione_carpeta As System.Windows.Forms.Button
    Friend WithEvents seleccionador_carpeta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents actualizar As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents realizar_backup As System.Windows.Forms.Button
    Friend WithEvents backups_barra As System.Windows.Forms.ProgressBar
    Friend WithEvents restaurar_copia As System.Windows.Forms.Button
    Friend WithEvents Registro_backups As System.Windows.Forms.ListBox
    Friend WithEvents backup_nombre As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents archivo_actual As System.Windows.Forms.Label
    Friend WithEvents navegar_listo As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Porcentaje As System.Windows.Forms.Label
    Friend WithEvents tiempo As System.Windows.Forms.Timer

End Class
