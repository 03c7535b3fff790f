Namespace ProductosElaborados
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.bt_incluidos = New System.Windows.Forms.Button()
        Me.SeparacionSuperior = New System.Windows.Forms.Panel()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb_codigoproducto = New System.Windows.Forms.Label()
        Me.lblCodFamilia = New System.Windows.Forms.Label()
        Me.List_zonas = New System.Windows.Forms.ComboBox()
        Me.Panel_productoselaborados = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sito_grid = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grid_productoselaborados = New System.Windows.Forms.DataGridView()
        Me.lb_productoselaborados = New System.Windows.Forms.Label()
        Me.lb_descripcionnum = New System.Windows.Forms.Label()
        Me.lb_alturacandidadingredientes = New System.Windows.Forms.Label()
        Me.lb_posicionpant = New System.Windows.Forms.Label()
        Me.Panel_ingredientesincluidos = New System.Windows.Forms.Panel()
        Me.lb_nombreproducto = New System.Windows.Forms.Label()
        Me.grid_ingredientes_incluidos = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidaddeIngredientes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Eliminar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_datos_completos = New System.Windows.Forms.Button()
        Me.panel_cantidad_ingrediente = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.bt_cancelarcantidad = New System.Windows.Forms.Button()
        Me.txt_cantidad_ingrediente = New System.Windows.Forms.TextBox()
        Me.bt_aceptarcantidad = New System.Windows.Forms.Button()
        Me.lb_pregunta = New System.Windows.Forms.Label()
        Me.sto_ingredientes = New System.Windows.Forms.Label()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.lb_nombre = New System.Windows.Forms.Label()
        Me.lb_coste = New System.Windows.Forms.Label()
        Me.txt_coste = New System.Windows.Forms.TextBox()
        Me.lb_productopreparado = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lb_insertarimagen = New System.Windows.Forms.Label()
        Me.lb_color = New System.Windows.Forms.Label()
        Me.lb_descripcionnumerica = New System.Windows.Forms.Label()
        Me.Lb_impuesto = New System.Windows.Forms.Label()
        Me.txt_impuesto = New System.Windows.Forms.TextBox()
        Me.lb_pvp = New System.Windows.Forms.Label()
        Me.txt_precioventa = New System.Windows.Forms.TextBox()
        Me.Bt_color = New System.Windows.Forms.Button()
        Me.Check_mostrarcaja = New System.Windows.Forms.CheckBox()
        Me.txt_descripcion = New System.Windows.Forms.TextBox()
        Me.txt_posicionpantalla = New System.Windows.Forms.TextBox()
        Me.lb_posicionpantalla = New System.Windows.Forms.Label()
        Me.stoizquierda = New System.Windows.Forms.Button()
        Me.stoderecha = New System.Windows.Forms.Button()
        Me.panel_productos = New System.Windows.Forms.Panel()
        Me.lb_textobuscar = New System.Windows.Forms.Label()
        Me.txt_buscanombre = New System.Windows.Forms.TextBox()
        Me.alturagrid = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grid_ingredientes = New System.Windows.Forms.DataGridView()
        Me.bt_ingredientes = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bt_productos = New System.Windows.Forms.Button()
        Me.grid_productosventa = New System.Windows.Forms.DataGridView()
        Me.SeparacionInferior = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.cmdBuscar = New System.Windows.Forms.Button()
        Me.cmdnuevo = New System.Windows.Forms.Button()
        Me.cmdmodificar = New System.Windows.Forms.Button()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.bt_aceptar = New System.Windows.Forms.Button()
        Me.cmdeliminar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.panel_datosproveedor = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelTeclado = New System.Windows.Forms.Panel()
        Me.KeypadButton8 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.KeypadButton9 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.KeypadButton6 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.KeypadButton5 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.KeypadButton4 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.KeypadButton2 = New System.Windows.Forms.Button()
        Me.KeypadButton3 = New System.Windows.Forms.Button()
        Me.KeypadButton7 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.KeypadButton0 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.bt_ce = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.KeypadButton1 = New System.Windows.Forms.Button()
        Me.lb_nombrefamilias = New System.Windows.Forms.Label()
        Me.PanelTactil_familias = New PanelTactil2017.PanelTactil()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.pic_imagen = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.SeparacionSuperior.SuspendLayout()
        Me.Panel_productoselaborados.SuspendLayout()
        CType(Me.grid_productoselaborados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ingredientesincluidos.SuspendLayout()
        CType(Me.grid_ingredientes_incluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_cantidad_ingrediente.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_productos.SuspendLayout()
        CType(Me.grid_ingredientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid_productosventa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SeparacionInferior.SuspendLayout()
        Me.PanelFondo.SuspendLayout()
        Me.panel_datosproveedor.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.PanelTeclado.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'bt_incluidos
        Me.bt_incluidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_incluidos.Location = New System.Drawing.Point(805, 585)
        Me.bt_incluidos.Name = "bt_incluidos"
        Me.bt_incluidos.Size = New System.Drawing.Size(521, 49)
        Me.bt_incluidos.TabIndex = 270
        Me.bt_incluidos.Text = "INCLUIDOS"
        Me.bt_incluidos.UseVisualStyleBackColor = True
        'SeparacionSuperior
        Me.SeparacionSuperior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionSuperior.Controls.Add(Me.LineaHorizontal1)
        Me.SeparacionSuperior.Controls.Add(Me.Label2)
        Me.SeparacionSuperior.Controls.Add(Me.lb_codigoproducto)
        Me.SeparacionSuperior.Controls.Add(Me.lblCodFamilia)
        Me.SeparacionSuperior.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SeparacionSuperior.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionSuperior.Name = "SeparacionSuperior"
        Me.SeparacionSuperior.Size = New System.Drawing.Size(1039, 37)
        Me.SeparacionSuperior.TabIndex = 2
        'LineaHorizontal1
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 35)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 313
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(5, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 29)
        Me.Label2.TabIndex = 197
        Me.Label2.Tag = ""
        Me.Label2.Text = "PRODUCTOS ELABORADOS"
        'lb_codigoproducto
        Me.lb_codigoproducto.AutoSize = True
        Me.lb_codigoproducto.BackColor = System.Drawing.Color.Transparent
        Me.lb_codigoproducto.Location = New System.Drawing.Point(738, 9)
        Me.lb_codigoproducto.Name = "lb_codigoproducto"
        Me.lb_codigoproducto.Size = New System.Drawing.Size(81, 13)
        Me.lb_codigoproducto.TabIndex = 294
        Me.lb_codigoproducto.Text = "CODIGOPRODUCTO"
        Me.lb_codigoproducto.Visible = False
        'lblCodFamilia
        Me.lblCodFamilia.AutoSize = True
        Me.lblCodFamilia.Location = New System.Drawing.Point(526, 9)
        Me.lblCodFamilia.Name = "lblCodFamilia"
        Me.lblCodFamilia.Size = New System.Drawing.Size(72, 13)
        Me.lblCodFamilia.TabIndex = 312
        Me.lblCodFamilia.Text = "CODIGOFAMILIA"
        Me.lblCodFamilia.Visible = False
        'List_zonas
        Me.List_zonas.FormattingEnabled = True
        Me.List_zonas.Location = New System.Drawing.Point(84, 19)
        Me.List_zonas.Name = "List_zonas"
        Me.List_zonas.Size = New System.Drawing.Size(143, 21)
        Me.List_zonas.TabIndex = 5
        'Panel_productoselaborados
        Me.Panel_productoselaborados.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_productoselaborados.Controls.Add(Me.Label5)
        Me.Panel_productoselaborados.Controls.Add(Me.sito_grid)
        Me.Panel_productoselaborados.Controls.Add(Me.Label3)
        Me.Panel_productoselaborados.Controls.Add(Me.grid_productoselaborados)
        Me.Panel_productoselaborados.Controls.Add(Me.lb_productoselaborados)
        Me.Panel_productoselaborados.Location = New System.Drawing.Point(740, 67)
        Me.Panel_productoselaborados.Name = "Panel_productoselaborados"
        Me.Panel_productoselaborados.Size = New System.Drawing.Size(560, 265)
        Me.Panel_productoselaborados.TabIndex = 262
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 264
        Me.Label5.Text = "sto////////////////////////////ss"
        'sito_grid
        Me.sito_grid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sito_grid.ForeColor = System.Drawing.Color.Black
        Me.sito_grid.Location = New System.Drawing.Point(3, 34)
        Me.sito_grid.Name = "sito_grid"
        Me.sito_grid.Size = New System.Drawing.Size(189, 27)
        Me.sito_grid.TabIndex = 263
        Me.sito_grid.Text = "//////////////////"
        Me.sito_grid.UseVisualStyleBackColor = True
        Me.sito_grid.Visible = False
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(81, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 18)
        Me.Label3.TabIndex = 260
        Me.Label3.Text = "PRODUCTOS VENTA"
        Me.Label3.Visible = False
        'grid_productoselaborados
        Me.grid_productoselaborados.AllowUserToAddRows = False
        Me.grid_productoselaborados.AllowUserToDeleteRows = False
        Me.grid_productoselaborados.AllowUserToResizeColumns = False
        Me.grid_productoselaborados.AllowUserToResizeRows = False
        Me.grid_productoselaborados.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_productoselaborados.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grid_productoselaborados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_productoselaborados.EnableHeadersVisualStyles = False
        Me.grid_productoselaborados.Location = New System.Drawing.Point(4, 34)
        Me.grid_productoselaborados.Name = "grid_productoselaborados"
        Me.grid_productoselaborados.ReadOnly = True
        Me.grid_productoselaborados.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.grid_productoselaborados.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grid_productoselaborados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_productoselaborados.Size = New System.Drawing.Size(556, 209)
        Me.grid_productoselaborados.TabIndex = 259
        'lb_productoselaborados
        Me.lb_productoselaborados.AutoSize = True
        Me.lb_productoselaborados.BackColor = System.Drawing.Color.Transparent
        Me.lb_productoselaborados.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_productoselaborados.Location = New System.Drawing.Point(8, 9)
        Me.lb_productoselaborados.Name = "lb_productoselaborados"
        Me.lb_productoselaborados.Size = New System.Drawing.Size(185, 18)
        Me.lb_productoselaborados.TabIndex = 260
        Me.lb_productoselaborados.Text = "PRODUCTOS VENTA"
        'lb_descripcionnum
        Me.lb_descripcionnum.BackColor = System.Drawing.Color.Transparent
        Me.lb_descripcionnum.Location = New System.Drawing.Point(352, 155)
        Me.lb_descripcionnum.Name = "lb_descripcionnum"
        Me.lb_descripcionnum.Size = New System.Drawing.Size(106, 99)
        Me.lb_descripcionnum.TabIndex = 303
        Me.lb_descripcionnum.Text = "micorreo@gmail.com"
        Me.lb_descripcionnum.Visible = False
        'lb_alturacandidadingredientes
        Me.lb_alturacandidadingredientes.AutoSize = True
        Me.lb_alturacandidadingredientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_alturacandidadingredientes.ForeColor = System.Drawing.Color.Black
        Me.lb_alturacandidadingredientes.Location = New System.Drawing.Point(465, 271)
        Me.lb_alturacandidadingredientes.Name = "lb_alturacandidadingredientes"
        Me.lb_alturacandidadingredientes.Size = New System.Drawing.Size(134, 13)
        Me.lb_alturacandidadingredientes.TabIndex = 302
        Me.lb_alturacandidadingredientes.Text = "Altura botones de ingredientes"
        Me.lb_alturacandidadingredientes.Visible = False
        'lb_posicionpant
        Me.lb_posicionpant.BackColor = System.Drawing.Color.Transparent
        Me.lb_posicionpant.Location = New System.Drawing.Point(137, 156)
        Me.lb_posicionpant.Name = "lb_posicionpant"
        Me.lb_posicionpant.Size = New System.Drawing.Size(104, 86)
        Me.lb_posicionpant.TabIndex = 304
        Me.lb_posicionpant.Text = "micorreo@gmail.com"
        Me.lb_posicionpant.Visible = False
        'Panel_ingredientesincluidos
        Me.Panel_ingredientesincluidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_ingredientesincluidos.Controls.Add(Me.lb_nombreproducto)
        Me.Panel_ingredientesincluidos.Controls.Add(Me.grid_ingredientes_incluidos)
        Me.Panel_ingredientesincluidos.Controls.Add(Me.Label1)
        Me.Panel_ingredientesincluidos.Location = New System.Drawing.Point(824, 383)
        Me.Panel_ingredientesincluidos.Name = "Panel_ingredientesincluidos"
        Me.Panel_ingredientesincluidos.Size = New System.Drawing.Size(560, 155)
        Me.Panel_ingredientesincluidos.TabIndex = 264
        'lb_nombreproducto
        Me.lb_nombreproducto.AutoSize = True
        Me.lb_nombreproducto.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombreproducto.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombreproducto.ForeColor = System.Drawing.Color.Black
        Me.lb_nombreproducto.Location = New System.Drawing.Point(292, 5)
        Me.lb_nombreproducto.Name = "lb_nombreproducto"
        Me.lb_nombreproducto.Size = New System.Drawing.Size(143, 18)
        Me.lb_nombreproducto.TabIndex = 259
        Me.lb_nombreproducto.Text = "////////////////////"
        'grid_ingredientes_incluidos
        Me.grid_ingredientes_incluidos.AllowUserToAddRows = False
        Me.grid_ingredientes_incluidos.AllowUserToDeleteRows = False
        Me.grid_ingredientes_incluidos.AllowUserToResizeColumns = False
        Me.grid_ingredientes_incluidos.AllowUserToResizeRows = False
        Me.grid_ingredientes_incluidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_ingredientes_incluidos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grid_ingredientes_incluidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_ingredientes_incluidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.Nombre, Me.CantidaddeIngredientes, Me.Cantidad, Me.Eliminar})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_ingredientes_incluidos.DefaultCellStyle = DataGridViewCellStyle4
        Me.grid_ingredientes_incluidos.Enabled = False
        Me.grid_ingredientes_incluidos.EnableHeadersVisualStyles = False
        Me.grid_ingredientes_incluidos.Location = New System.Drawing.Point(3, 26)
        Me.grid_ingredientes_incluidos.Name = "grid_ingredientes_incluidos"
        Me.grid_ingredientes_incluidos.ReadOnly = True
        Me.grid_ingredientes_incluidos.RowHeadersVisible = False
        Me.grid_ingredientes_incluidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_ingredientes_incluidos.Size = New System.Drawing.Size(553, 126)
        Me.grid_ingredientes_incluidos.TabIndex = 258
        Me.grid_ingredientes_incluidos.TabStop = False
        'Codigo
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        'Nombre
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        'CantidaddeIngredientes
        Me.CantidaddeIngredientes.HeaderText = "CantidaddeIngredientes"
        Me.CantidaddeIngredientes.Name = "CantidaddeIngredientes"
        Me.CantidaddeIngredientes.ReadOnly = True
        'Cantidad
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        'Eliminar
        Me.Eliminar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Eliminar.HeaderText = "Eliminar"
        Me.Eliminar.Image = CType(resources.GetObject("Eliminar.Image"), System.Drawing.Image)
        Me.Eliminar.Name = "Eliminar"
        Me.Eliminar.ReadOnly = True
        Me.Eliminar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Eliminar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Eliminar.Width = 68
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 16)
        Me.Label1.TabIndex = 257
        Me.Label1.Text = "Ingredientes ç//////////////ss"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'bt_datos_completos
        Me.bt_datos_completos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_datos_completos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_datos_completos.Location = New System.Drawing.Point(558, 12)
        Me.bt_datos_completos.Name = "bt_datos_completos"
        Me.bt_datos_completos.Size = New System.Drawing.Size(521, 49)
        Me.bt_datos_completos.TabIndex = 301
        Me.bt_datos_completos.Text = "DATOS COMPLETOS"
        Me.bt_datos_completos.UseVisualStyleBackColor = False
        Me.bt_datos_completos.Visible = False
        'panel_cantidad_ingrediente
        Me.panel_cantidad_ingrediente.Controls.Add(Me.PictureBox2)
        Me.panel_cantidad_ingrediente.Controls.Add(Me.bt_cancelarcantidad)
        Me.panel_cantidad_ingrediente.Controls.Add(Me.txt_cantidad_ingrediente)
        Me.panel_cantidad_ingrediente.Controls.Add(Me.bt_aceptarcantidad)
        Me.panel_cantidad_ingrediente.Controls.Add(Me.lb_pregunta)
        Me.panel_cantidad_ingrediente.Location = New System.Drawing.Point(472, 283)
        Me.panel_cantidad_ingrediente.Name = "panel_cantidad_ingrediente"
        Me.panel_cantidad_ingrediente.Size = New System.Drawing.Size(560, 155)
        Me.panel_cantidad_ingrediente.TabIndex = 271
        Me.panel_cantidad_ingrediente.Visible = False
        'PictureBox2
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(7, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 389
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = ""
        Me.PictureBox2.Visible = False
        'bt_cancelarcantidad
        Me.bt_cancelarcantidad.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelarcantidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelarcantidad.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelarcantidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelarcantidad.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelarcantidad.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelarcantidad.Image = CType(resources.GetObject("bt_cancelarcantidad.Image"), System.Drawing.Image)
        Me.bt_cancelarcantidad.Location = New System.Drawing.Point(79, 98)
        Me.bt_cancelarcantidad.Name = "bt_cancelarcantidad"
        Me.bt_cancelarcantidad.Size = New System.Drawing.Size(137, 60)
        Me.bt_cancelarcantidad.TabIndex = 261
        Me.bt_cancelarcantidad.Text = "CANCELAR"
        Me.bt_cancelarcantidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelarcantidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelarcantidad.UseVisualStyleBackColor = False
        'txt_cantidad_ingrediente
        Me.txt_cantidad_ingrediente.BackColor = System.Drawing.SystemColors.Window
        Me.txt_cantidad_ingrediente.Font = New System.Drawing.Font("Segoe UI", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cantidad_ingrediente.Location = New System.Drawing.Point(153, 29)
        Me.txt_cantidad_ingrediente.Name = "txt_cantidad_ingrediente"
        Me.txt_cantidad_ingrediente.Size = New System.Drawing.Size(138, 66)
        Me.txt_cantidad_ingrediente.TabIndex = 1
        'bt_aceptarcantidad
        Me.bt_aceptarcantidad.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptarcantidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptarcantidad.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptarcantidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptarcantidad.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceptarcantidad.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptarcantidad.Image = CType(resources.GetObject("bt_aceptarcantidad.Image"), System.Drawing.Image)
        Me.bt_aceptarcantidad.Location = New System.Drawing.Point(215, 98)
        Me.bt_aceptarcantidad.Name = "bt_aceptarcantidad"
        Me.bt_aceptarcantidad.Size = New System.Drawing.Size(137, 60)
        Me.bt_aceptarcantidad.TabIndex = 260
        Me.bt_aceptarcantidad.Text = "ACEPTAR"
        Me.bt_aceptarcantidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptarcantidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptarcantidad.UseVisualStyleBackColor = False
        'lb_pregunta
        Me.lb_pregunta.AutoSize = True
        Me.lb_pregunta.BackColor = System.Drawing.Color.Transparent
        Me.lb_pregunta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_pregunta.Location = New System.Drawing.Point(22, 9)
        Me.lb_pregunta.Name = "lb_pregunta"
        Me.lb_pregunta.Size = New System.Drawing.Size(65, 14)
        Me.lb_pregunta.TabIndex = 0
        Me.lb_pregunta.Text = "Cantidad"
        'sto_ingredientes
        Me.sto_ingredientes.AutoSize = True
        Me.sto_ingredientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sto_ingredientes.Location = New System.Drawing.Point(21, 198)
        Me.sto_ingredientes.Name = "sto_ingredientes"
        Me.sto_ingredientes.Size = New System.Drawing.Size(81, 13)
        Me.sto_ingredientes.TabIndex = 300
        Me.sto_ingredientes.Text = "Seleccionados"
        Me.sto_ingredientes.Visible = False
        'txt_nombre
        Me.txt_nombre.BackColor = System.Drawing.Color.White
        Me.txt_nombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_nombre.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombre.ForeColor = System.Drawing.Color.Black
        Me.txt_nombre.Location = New System.Drawing.Point(206, 9)
        Me.txt_nombre.Name = "txt_nombre"
        Me.txt_nombre.Size = New System.Drawing.Size(257, 19)
        Me.txt_nombre.TabIndex = 1
        'lb_nombre
        Me.lb_nombre.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombre.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombre.ForeColor = System.Drawing.Color.Black
        Me.lb_nombre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nombre.Location = New System.Drawing.Point(9, 7)
        Me.lb_nombre.Name = "lb_nombre"
        Me.lb_nombre.Size = New System.Drawing.Size(191, 21)
        Me.lb_nombre.TabIndex = 280
        Me.lb_nombre.Text = "Nombre"
        Me.lb_nombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lb_coste
        Me.lb_coste.BackColor = System.Drawing.Color.Transparent
        Me.lb_coste.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_coste.ForeColor = System.Drawing.Color.Black
        Me.lb_coste.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_coste.Location = New System.Drawing.Point(6, 20)
        Me.lb_coste.Name = "lb_coste"
        Me.lb_coste.Size = New System.Drawing.Size(57, 17)
        Me.lb_coste.TabIndex = 281
        Me.lb_coste.Text = "Coste (€)"
        'txt_coste
        Me.txt_coste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_coste.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_coste.ForeColor = System.Drawing.Color.Black
        Me.txt_coste.Location = New System.Drawing.Point(53, 12)
        Me.txt_coste.Name = "txt_coste"
        Me.txt_coste.Size = New System.Drawing.Size(67, 30)
        Me.txt_coste.TabIndex = 2
        Me.txt_coste.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lb_productopreparado
        Me.lb_productopreparado.BackColor = System.Drawing.Color.Transparent
        Me.lb_productopreparado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_productopreparado.ForeColor = System.Drawing.Color.Black
        Me.lb_productopreparado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_productopreparado.Location = New System.Drawing.Point(6, 16)
        Me.lb_productopreparado.Name = "lb_productopreparado"
        Me.lb_productopreparado.Size = New System.Drawing.Size(88, 43)
        Me.lb_productopreparado.TabIndex = 282
        Me.lb_productopreparado.Text = "Producto preparado"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(258, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 25)
        Me.Label4.TabIndex = 295
        Me.Label4.Text = "EUR"
        'lb_insertarimagen
        Me.lb_insertarimagen.BackColor = System.Drawing.Color.Transparent
        Me.lb_insertarimagen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_insertarimagen.ForeColor = System.Drawing.Color.Black
        Me.lb_insertarimagen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_insertarimagen.Location = New System.Drawing.Point(34, 34)
        Me.lb_insertarimagen.Name = "lb_insertarimagen"
        Me.lb_insertarimagen.Size = New System.Drawing.Size(60, 40)
        Me.lb_insertarimagen.TabIndex = 283
        Me.lb_insertarimagen.Text = "Imagen"
        'lb_color
        Me.lb_color.BackColor = System.Drawing.Color.Transparent
        Me.lb_color.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_color.ForeColor = System.Drawing.Color.Black
        Me.lb_color.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_color.Location = New System.Drawing.Point(218, 34)
        Me.lb_color.Name = "lb_color"
        Me.lb_color.Size = New System.Drawing.Size(89, 40)
        Me.lb_color.TabIndex = 284
        Me.lb_color.Text = "Color"
        'lb_descripcionnumerica
        Me.lb_descripcionnumerica.BackColor = System.Drawing.Color.Transparent
        Me.lb_descripcionnumerica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_descripcionnumerica.ForeColor = System.Drawing.Color.Black
        Me.lb_descripcionnumerica.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_descripcionnumerica.Location = New System.Drawing.Point(39, 149)
        Me.lb_descripcionnumerica.Name = "lb_descripcionnumerica"
        Me.lb_descripcionnumerica.Size = New System.Drawing.Size(91, 37)
        Me.lb_descripcionnumerica.TabIndex = 285
        Me.lb_descripcionnumerica.Text = "Descripción numérica"
        'Lb_impuesto
        Me.Lb_impuesto.BackColor = System.Drawing.Color.Transparent
        Me.Lb_impuesto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_impuesto.ForeColor = System.Drawing.Color.Black
        Me.Lb_impuesto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_impuesto.Location = New System.Drawing.Point(128, 22)
        Me.Lb_impuesto.Name = "Lb_impuesto"
        Me.Lb_impuesto.Size = New System.Drawing.Size(73, 16)
        Me.Lb_impuesto.TabIndex = 286
        Me.Lb_impuesto.Text = "I.V.A. (%)"
        Me.Lb_impuesto.TextAlign = System.Drawing.ContentAlignment.TopRight
        'txt_impuesto
        Me.txt_impuesto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_impuesto.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_impuesto.ForeColor = System.Drawing.Color.Black
        Me.txt_impuesto.Location = New System.Drawing.Point(200, 12)
        Me.txt_impuesto.Name = "txt_impuesto"
        Me.txt_impuesto.Size = New System.Drawing.Size(54, 30)
        Me.txt_impuesto.TabIndex = 3
        Me.txt_impuesto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lb_pvp
        Me.lb_pvp.BackColor = System.Drawing.Color.Transparent
        Me.lb_pvp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_pvp.ForeColor = System.Drawing.Color.Black
        Me.lb_pvp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_pvp.Location = New System.Drawing.Point(295, 11)
        Me.lb_pvp.Name = "lb_pvp"
        Me.lb_pvp.Size = New System.Drawing.Size(70, 32)
        Me.lb_pvp.TabIndex = 287
        Me.lb_pvp.Text = "P.V.P. (€)"
        Me.lb_pvp.TextAlign = System.Drawing.ContentAlignment.TopRight
        'txt_precioventa
        Me.txt_precioventa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_precioventa.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_precioventa.ForeColor = System.Drawing.Color.Black
        Me.txt_precioventa.Location = New System.Drawing.Point(364, 12)
        Me.txt_precioventa.Name = "txt_precioventa"
        Me.txt_precioventa.Size = New System.Drawing.Size(81, 30)
        Me.txt_precioventa.TabIndex = 4
        Me.txt_precioventa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Bt_color
        Me.Bt_color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_color.Location = New System.Drawing.Point(313, 10)
        Me.Bt_color.Name = "Bt_color"
        Me.Bt_color.Size = New System.Drawing.Size(90, 81)
        Me.Bt_color.TabIndex = 291
        Me.Bt_color.UseVisualStyleBackColor = True
        'Check_mostrarcaja
        Me.Check_mostrarcaja.AutoSize = True
        Me.Check_mostrarcaja.BackColor = System.Drawing.Color.Transparent
        Me.Check_mostrarcaja.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_mostrarcaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_mostrarcaja.Location = New System.Drawing.Point(271, 19)
        Me.Check_mostrarcaja.Name = "Check_mostrarcaja"
        Me.Check_mostrarcaja.Size = New System.Drawing.Size(174, 22)
        Me.Check_mostrarcaja.TabIndex = 6
        Me.Check_mostrarcaja.Text = "Mostrar en la caja"
        Me.Check_mostrarcaja.UseVisualStyleBackColor = False
        'txt_descripcion
        Me.txt_descripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_descripcion.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descripcion.ForeColor = System.Drawing.Color.Black
        Me.txt_descripcion.Location = New System.Drawing.Point(136, 149)
        Me.txt_descripcion.Name = "txt_descripcion"
        Me.txt_descripcion.Size = New System.Drawing.Size(78, 30)
        Me.txt_descripcion.TabIndex = 7
        Me.txt_descripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_posicionpantalla
        Me.txt_posicionpantalla.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_posicionpantalla.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_posicionpantalla.ForeColor = System.Drawing.Color.Black
        Me.txt_posicionpantalla.Location = New System.Drawing.Point(355, 149)
        Me.txt_posicionpantalla.Name = "txt_posicionpantalla"
        Me.txt_posicionpantalla.Size = New System.Drawing.Size(96, 30)
        Me.txt_posicionpantalla.TabIndex = 8
        Me.txt_posicionpantalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lb_posicionpantalla
        Me.lb_posicionpantalla.AutoSize = True
        Me.lb_posicionpantalla.BackColor = System.Drawing.Color.Transparent
        Me.lb_posicionpantalla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_posicionpantalla.ForeColor = System.Drawing.Color.Black
        Me.lb_posicionpantalla.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_posicionpantalla.Location = New System.Drawing.Point(241, 149)
        Me.lb_posicionpantalla.Name = "lb_posicionpantalla"
        Me.lb_posicionpantalla.Size = New System.Drawing.Size(83, 28)
        Me.lb_posicionpantalla.TabIndex = 289
        Me.lb_posicionpantalla.Text = "Posición pantalla"
        'stoizquierda
        Me.stoizquierda.Location = New System.Drawing.Point(38, 3)
        Me.stoizquierda.Name = "stoizquierda"
        Me.stoizquierda.Size = New System.Drawing.Size(157, 22)
        Me.stoizquierda.TabIndex = 273
        Me.stoizquierda.Text = "SOO"
        Me.stoizquierda.UseVisualStyleBackColor = True
        Me.stoizquierda.Visible = False
        'stoderecha
        Me.stoderecha.Location = New System.Drawing.Point(465, 1)
        Me.stoderecha.Name = "stoderecha"
        Me.stoderecha.Size = New System.Drawing.Size(215, 23)
        Me.stoderecha.TabIndex = 272
        Me.stoderecha.Text = "SOOO"
        Me.stoderecha.UseVisualStyleBackColor = True
        Me.stoderecha.Visible = False
        'panel_productos
        Me.panel_productos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel_productos.Controls.Add(Me.lb_textobuscar)
        Me.panel_productos.Controls.Add(Me.txt_buscanombre)
        Me.panel_productos.Controls.Add(Me.alturagrid)
        Me.panel_productos.Controls.Add(Me.Label6)
        Me.panel_productos.Controls.Add(Me.grid_ingredientes)
        Me.panel_productos.Controls.Add(Me.bt_ingredientes)
        Me.panel_productos.Controls.Add(Me.Label8)
        Me.panel_productos.Controls.Add(Me.bt_productos)
        Me.panel_productos.Controls.Add(Me.grid_productosventa)
        Me.panel_productos.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_productos.Location = New System.Drawing.Point(500, 30)
        Me.panel_productos.Name = "panel_productos"
        Me.panel_productos.Size = New System.Drawing.Size(560, 265)
        Me.panel_productos.TabIndex = 263
        'lb_textobuscar
        Me.lb_textobuscar.AutoSize = True
        Me.lb_textobuscar.BackColor = System.Drawing.Color.Transparent
        Me.lb_textobuscar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_textobuscar.Image = CType(resources.GetObject("lb_textobuscar.Image"), System.Drawing.Image)
        Me.lb_textobuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_textobuscar.Location = New System.Drawing.Point(32, 244)
        Me.lb_textobuscar.Name = "lb_textobuscar"
        Me.lb_textobuscar.Size = New System.Drawing.Size(145, 16)
        Me.lb_textobuscar.TabIndex = 302
        Me.lb_textobuscar.Text = "Codigo o búsqueda :"
        'txt_buscanombre
        Me.txt_buscanombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_buscanombre.Location = New System.Drawing.Point(182, 244)
        Me.txt_buscanombre.Name = "txt_buscanombre"
        Me.txt_buscanombre.Size = New System.Drawing.Size(205, 19)
        Me.txt_buscanombre.TabIndex = 303
        'alturagrid
        Me.alturagrid.Location = New System.Drawing.Point(6, 48)
        Me.alturagrid.Name = "alturagrid"
        Me.alturagrid.Size = New System.Drawing.Size(101, 26)
        Me.alturagrid.TabIndex = 263
        Me.alturagrid.Text = "alturagrid"
        Me.alturagrid.UseVisualStyleBackColor = True
        Me.alturagrid.Visible = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(52, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(326, 16)
        Me.Label6.TabIndex = 301
        Me.Label6.Text = "Lista general de ingredientes///////////s"
        'grid_ingredientes
        Me.grid_ingredientes.AllowUserToAddRows = False
        Me.grid_ingredientes.AllowUserToDeleteRows = False
        Me.grid_ingredientes.AllowUserToResizeColumns = False
        Me.grid_ingredientes.AllowUserToResizeRows = False
        Me.grid_ingredientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grid_ingredientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_ingredientes.EnableHeadersVisualStyles = False
        Me.grid_ingredientes.Location = New System.Drawing.Point(28, 50)
        Me.grid_ingredientes.Name = "grid_ingredientes"
        Me.grid_ingredientes.ReadOnly = True
        Me.grid_ingredientes.RowHeadersVisible = False
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.grid_ingredientes.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grid_ingredientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_ingredientes.Size = New System.Drawing.Size(513, 190)
        Me.grid_ingredientes.TabIndex = 262
        'bt_ingredientes
        Me.bt_ingredientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ingredientes.ForeColor = System.Drawing.Color.Black
        Me.bt_ingredientes.Location = New System.Drawing.Point(270, 24)
        Me.bt_ingredientes.Name = "bt_ingredientes"
        Me.bt_ingredientes.Size = New System.Drawing.Size(157, 25)
        Me.bt_ingredientes.TabIndex = 261
        Me.bt_ingredientes.Text = "Ingredientes"
        Me.bt_ingredientes.UseVisualStyleBackColor = True
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(185, 18)
        Me.Label8.TabIndex = 260
        Me.Label8.Text = "PRODUCTOS VENTA"
        Me.Label8.Visible = False
        'bt_productos
        Me.bt_productos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_productos.ForeColor = System.Drawing.Color.Black
        Me.bt_productos.Location = New System.Drawing.Point(106, 24)
        Me.bt_productos.Name = "bt_productos"
        Me.bt_productos.Size = New System.Drawing.Size(157, 25)
        Me.bt_productos.TabIndex = 260
        Me.bt_productos.Text = "Productos Venta"
        Me.bt_productos.UseVisualStyleBackColor = True
        'grid_productosventa
        Me.grid_productosventa.AllowUserToAddRows = False
        Me.grid_productosventa.AllowUserToDeleteRows = False
        Me.grid_productosventa.AllowUserToResizeColumns = False
        Me.grid_productosventa.AllowUserToResizeRows = False
        Me.grid_productosventa.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid_productosventa.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_productosventa.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grid_productosventa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_productosventa.EnableHeadersVisualStyles = False
        Me.grid_productosventa.Location = New System.Drawing.Point(93, 208)
        Me.grid_productosventa.Name = "grid_productosventa"
        Me.grid_productosventa.ReadOnly = True
        Me.grid_productosventa.RowHeadersVisible = False
        Me.grid_productosventa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_productosventa.Size = New System.Drawing.Size(540, 190)
        Me.grid_productosventa.TabIndex = 259
        'SeparacionInferior
        Me.SeparacionInferior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionInferior.Controls.Add(Me.BotonAyuda1)
        Me.SeparacionInferior.Controls.Add(Me.cmdBuscar)
        Me.SeparacionInferior.Controls.Add(Me.cmdnuevo)
        Me.SeparacionInferior.Controls.Add(Me.cmdmodificar)
        Me.SeparacionInferior.Controls.Add(Me.bt_salir)
        Me.SeparacionInferior.Controls.Add(Me.bt_aceptar)
        Me.SeparacionInferior.Controls.Add(Me.cmdeliminar)
        Me.SeparacionInferior.Controls.Add(Me.bt_cancelar)
        Me.SeparacionInferior.Location = New System.Drawing.Point(0, 663)
        Me.SeparacionInferior.Name = "SeparacionInferior"
        Me.SeparacionInferior.Size = New System.Drawing.Size(1024, 70)
        Me.SeparacionInferior.TabIndex = 307
        'BotonAyuda1
        Me.BotonAyuda1.Location = New System.Drawing.Point(8, 5)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(114, 60)
        Me.BotonAyuda1.TabIndex = 242
        Me.BotonAyuda1.WebAyuda = "https://www.torverio.es/b2b/tutorial/tutorial-de-productos-elaborados/"
        'cmdBuscar
        Me.cmdBuscar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdBuscar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBuscar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscar.ForeColor = System.Drawing.Color.Black
        Me.cmdBuscar.Image = CType(resources.GetObject("cmdBuscar.Image"), System.Drawing.Image)
        Me.cmdBuscar.Location = New System.Drawing.Point(119, 5)
        Me.cmdBuscar.Name = "cmdBuscar"
        Me.cmdBuscar.Size = New System.Drawing.Size(180, 60)
        Me.cmdBuscar.TabIndex = 241
        Me.cmdBuscar.Text = "BUSCAR"
        Me.cmdBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBuscar.UseVisualStyleBackColor = False
        'cmdnuevo
        Me.cmdnuevo.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdnuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdnuevo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdnuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdnuevo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnuevo.ForeColor = System.Drawing.Color.Black
        Me.cmdnuevo.Image = CType(resources.GetObject("cmdnuevo.Image"), System.Drawing.Image)
        Me.cmdnuevo.Location = New System.Drawing.Point(295, 5)
        Me.cmdnuevo.Name = "cmdnuevo"
        Me.cmdnuevo.Size = New System.Drawing.Size(180, 60)
        Me.cmdnuevo.TabIndex = 238
        Me.cmdnuevo.Text = "NUEVO"
        Me.cmdnuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdnuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdnuevo.UseVisualStyleBackColor = False
        'cmdmodificar
        Me.cmdmodificar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdmodificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdmodificar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdmodificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdmodificar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmodificar.ForeColor = System.Drawing.Color.Black
        Me.cmdmodificar.Image = CType(resources.GetObject("cmdmodificar.Image"), System.Drawing.Image)
        Me.cmdmodificar.Location = New System.Drawing.Point(472, 5)
        Me.cmdmodificar.Name = "cmdmodificar"
        Me.cmdmodificar.Size = New System.Drawing.Size(180, 60)
        Me.cmdmodificar.TabIndex = 239
        Me.cmdmodificar.Text = "MODIFICAR"
        Me.cmdmodificar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdmodificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdmodificar.UseVisualStyleBackColor = False
        'bt_salir
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"), System.Drawing.Image)
        Me.bt_salir.Location = New System.Drawing.Point(827, 5)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(180, 60)
        Me.bt_salir.TabIndex = 235
        Me.bt_salir.Text = "SALIR"
        Me.bt_salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        'bt_aceptar
        Me.bt_aceptar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceptar.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptar.Image = CType(resources.GetObject("bt_aceptar.Image"), System.Drawing.Image)
        Me.bt_aceptar.Location = New System.Drawing.Point(801, 5)
        Me.bt_aceptar.Name = "bt_aceptar"
        Me.bt_aceptar.Size = New System.Drawing.Size(205, 60)
        Me.bt_aceptar.TabIndex = 236
        Me.bt_aceptar.Text = "ACEPTAR"
        Me.bt_aceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptar.UseVisualStyleBackColor = False
        Me.bt_aceptar.Visible = False
        'cmdeliminar
        Me.cmdeliminar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdeliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdeliminar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdeliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdeliminar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdeliminar.ForeColor = System.Drawing.Color.Black
        Me.cmdeliminar.Image = CType(resources.GetObject("cmdeliminar.Image"), System.Drawing.Image)
        Me.cmdeliminar.Location = New System.Drawing.Point(648, 5)
        Me.cmdeliminar.Name = "cmdeliminar"
        Me.cmdeliminar.Size = New System.Drawing.Size(180, 60)
        Me.cmdeliminar.TabIndex = 240
        Me.cmdeliminar.Text = "Eliminar"
        Me.cmdeliminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdeliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdeliminar.UseVisualStyleBackColor = False
        'bt_cancelar
        Me.bt_cancelar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar.Image = CType(resources.GetObject("bt_cancelar.Image"), System.Drawing.Image)
        Me.bt_cancelar.Location = New System.Drawing.Point(595, 5)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(205, 60)
        Me.bt_cancelar.TabIndex = 237
        Me.bt_cancelar.Text = "CANCELAR"
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelar.UseVisualStyleBackColor = False
        Me.bt_cancelar.Visible = False
        'PanelFondo
        Me.PanelFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelFondo.Controls.Add(Me.SeparacionInferior)
        Me.PanelFondo.Controls.Add(Me.panel_datosproveedor)
        Me.PanelFondo.Controls.Add(Me.SeparacionSuperior)
        Me.PanelFondo.Controls.Add(Me.bt_incluidos)
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 768)
        Me.PanelFondo.TabIndex = 0
        'panel_datosproveedor
        Me.panel_datosproveedor.Controls.Add(Me.PictureBox5)
        Me.panel_datosproveedor.Controls.Add(Me.PictureBox7)
        Me.panel_datosproveedor.Controls.Add(Me.GroupBox3)
        Me.panel_datosproveedor.Controls.Add(Me.Label7)
        Me.panel_datosproveedor.Controls.Add(Me.lb_posicionpant)
        Me.panel_datosproveedor.Controls.Add(Me.PanelTeclado)
        Me.panel_datosproveedor.Controls.Add(Me.Panel_productoselaborados)
        Me.panel_datosproveedor.Controls.Add(Me.lb_nombrefamilias)
        Me.panel_datosproveedor.Controls.Add(Me.PanelTactil_familias)
        Me.panel_datosproveedor.Controls.Add(Me.Panel_ingredientesincluidos)
        Me.panel_datosproveedor.Controls.Add(Me.GroupBox2)
        Me.panel_datosproveedor.Controls.Add(Me.panel_cantidad_ingrediente)
        Me.panel_datosproveedor.Controls.Add(Me.lb_nombre)
        Me.panel_datosproveedor.Controls.Add(Me.bt_datos_completos)
        Me.panel_datosproveedor.Controls.Add(Me.GroupBox1)
        Me.panel_datosproveedor.Controls.Add(Me.panel_productos)
        Me.panel_datosproveedor.Controls.Add(Me.stoizquierda)
        Me.panel_datosproveedor.Controls.Add(Me.stoderecha)
        Me.panel_datosproveedor.Controls.Add(Me.lb_descripcionnum)
        Me.panel_datosproveedor.Controls.Add(Me.lb_alturacandidadingredientes)
        Me.panel_datosproveedor.Controls.Add(Me.sto_ingredientes)
        Me.panel_datosproveedor.Controls.Add(Me.txt_nombre)
        Me.panel_datosproveedor.Controls.Add(Me.PictureBox4)
        Me.panel_datosproveedor.Controls.Add(Me.lb_posicionpantalla)
        Me.panel_datosproveedor.Controls.Add(Me.PictureBox3)
        Me.panel_datosproveedor.Controls.Add(Me.txt_posicionpantalla)
        Me.panel_datosproveedor.Controls.Add(Me.txt_descripcion)
        Me.panel_datosproveedor.Controls.Add(Me.lb_descripcionnumerica)
        Me.panel_datosproveedor.Location = New System.Drawing.Point(1, 36)
        Me.panel_datosproveedor.Name = "panel_datosproveedor"
        Me.panel_datosproveedor.Size = New System.Drawing.Size(1024, 628)
        Me.panel_datosproveedor.TabIndex = 308
        'PictureBox5
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(5, 226)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 388
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = ""
        Me.PictureBox5.Visible = False
        'PictureBox7
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.InitialImage = CType(resources.GetObject("PictureBox7.InitialImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(-1, 49)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 387
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Tag = ""
        Me.PictureBox7.Visible = False
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.txt_precioventa)
        Me.GroupBox3.Controls.Add(Me.lb_pvp)
        Me.GroupBox3.Controls.Add(Me.txt_impuesto)
        Me.GroupBox3.Controls.Add(Me.Lb_impuesto)
        Me.GroupBox3.Controls.Add(Me.txt_coste)
        Me.GroupBox3.Controls.Add(Me.lb_coste)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(449, 48)
        Me.GroupBox3.TabIndex = 386
        Me.GroupBox3.TabStop = False
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(25, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 14)
        Me.Label7.TabIndex = 311
        Me.Label7.Text = "Descripción alta productos"
        'PanelTeclado
        Me.PanelTeclado.Controls.Add(Me.KeypadButton8)
        Me.PanelTeclado.Controls.Add(Me.Button24)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton9)
        Me.PanelTeclado.Controls.Add(Me.Button25)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton6)
        Me.PanelTeclado.Controls.Add(Me.Button26)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton5)
        Me.PanelTeclado.Controls.Add(Me.Button27)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton4)
        Me.PanelTeclado.Controls.Add(Me.Button28)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton2)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton3)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton7)
        Me.PanelTeclado.Controls.Add(Me.Button32)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton0)
        Me.PanelTeclado.Controls.Add(Me.Button33)
        Me.PanelTeclado.Controls.Add(Me.bt_ce)
        Me.PanelTeclado.Controls.Add(Me.Button11)
        Me.PanelTeclado.Controls.Add(Me.Button13)
        Me.PanelTeclado.Controls.Add(Me.Button10)
        Me.PanelTeclado.Controls.Add(Me.Button14)
        Me.PanelTeclado.Controls.Add(Me.Button9)
        Me.PanelTeclado.Controls.Add(Me.Button15)
        Me.PanelTeclado.Controls.Add(Me.Button16)
        Me.PanelTeclado.Controls.Add(Me.Button17)
        Me.PanelTeclado.Controls.Add(Me.Button5)
        Me.PanelTeclado.Controls.Add(Me.Button2)
        Me.PanelTeclado.Controls.Add(Me.Button21)
        Me.PanelTeclado.Controls.Add(Me.Button22)
        Me.PanelTeclado.Controls.Add(Me.Button34)
        Me.PanelTeclado.Controls.Add(Me.Button35)
        Me.PanelTeclado.Controls.Add(Me.Button36)
        Me.PanelTeclado.Controls.Add(Me.Button23)
        Me.PanelTeclado.Controls.Add(Me.Button29)
        Me.PanelTeclado.Controls.Add(Me.Button30)
        Me.PanelTeclado.Controls.Add(Me.Button31)
        Me.PanelTeclado.Controls.Add(Me.Button12)
        Me.PanelTeclado.Controls.Add(Me.Button8)
        Me.PanelTeclado.Controls.Add(Me.Button7)
        Me.PanelTeclado.Controls.Add(Me.Button6)
        Me.PanelTeclado.Controls.Add(Me.Button18)
        Me.PanelTeclado.Controls.Add(Me.Button19)
        Me.PanelTeclado.Controls.Add(Me.Button20)
        Me.PanelTeclado.Controls.Add(Me.KeypadButton1)
        Me.PanelTeclado.Location = New System.Drawing.Point(2, 445)
        Me.PanelTeclado.Name = "PanelTeclado"
        Me.PanelTeclado.Size = New System.Drawing.Size(1003, 181)
        Me.PanelTeclado.TabIndex = 362
        'KeypadButton8
        Me.KeypadButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton8.Image = CType(resources.GetObject("bt_8.Image"), System.Drawing.Image)
        Me.KeypadButton8.Location = New System.Drawing.Point(822, 1)
        Me.KeypadButton8.Name = "bt_8"
        Me.KeypadButton8.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton8.TabIndex = 263
        Me.KeypadButton8.Tag = "8"
        Me.KeypadButton8.UseVisualStyleBackColor = True
        'Button24
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(203, 119)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(60, 60)
        Me.Button24.TabIndex = 305
        Me.Button24.Tag = "Q"
        Me.Button24.Text = "Q"
        Me.Button24.UseVisualStyleBackColor = True
        'KeypadButton9
        Me.KeypadButton9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton9.Image = CType(resources.GetObject("bt_9.Image"), System.Drawing.Image)
        Me.KeypadButton9.Location = New System.Drawing.Point(881, 1)
        Me.KeypadButton9.Name = "bt_9"
        Me.KeypadButton9.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton9.TabIndex = 264
        Me.KeypadButton9.Tag = "9"
        Me.KeypadButton9.UseVisualStyleBackColor = True
        'Button25
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(22, 1)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(60, 60)
        Me.Button25.TabIndex = 304
        Me.Button25.Tag = "W"
        Me.Button25.Text = "W"
        Me.Button25.UseVisualStyleBackColor = True
        'KeypadButton6
        Me.KeypadButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton6.Image = CType(resources.GetObject("bt_6.Image"), System.Drawing.Image)
        Me.KeypadButton6.Location = New System.Drawing.Point(881, 60)
        Me.KeypadButton6.Name = "bt_6"
        Me.KeypadButton6.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton6.TabIndex = 265
        Me.KeypadButton6.Tag = "6"
        Me.KeypadButton6.UseVisualStyleBackColor = True
        'Button26
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(144, 119)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(60, 60)
        Me.Button26.TabIndex = 303
        Me.Button26.Tag = "D"
        Me.Button26.Text = "D"
        Me.Button26.UseVisualStyleBackColor = True
        'KeypadButton5
        Me.KeypadButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton5.Image = CType(resources.GetObject("bt_5.Image"), System.Drawing.Image)
        Me.KeypadButton5.Location = New System.Drawing.Point(822, 60)
        Me.KeypadButton5.Name = "bt_5"
        Me.KeypadButton5.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton5.TabIndex = 266
        Me.KeypadButton5.Tag = "5"
        Me.KeypadButton5.UseVisualStyleBackColor = True
        'Button27
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(85, 119)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(60, 60)
        Me.Button27.TabIndex = 302
        Me.Button27.Tag = "F"
        Me.Button27.Text = "F"
        Me.Button27.UseVisualStyleBackColor = True
        'KeypadButton4
        Me.KeypadButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton4.Image = CType(resources.GetObject("bt_4.Image"), System.Drawing.Image)
        Me.KeypadButton4.Location = New System.Drawing.Point(763, 60)
        Me.KeypadButton4.Name = "bt_4"
        Me.KeypadButton4.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton4.TabIndex = 267
        Me.KeypadButton4.Tag = "4"
        Me.KeypadButton4.UseVisualStyleBackColor = True
        'Button28
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(27, 119)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(60, 60)
        Me.Button28.TabIndex = 301
        Me.Button28.Tag = "A"
        Me.Button28.Text = "A"
        Me.Button28.UseVisualStyleBackColor = True
        'KeypadButton2
        Me.KeypadButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton2.Image = CType(resources.GetObject("bt_2.Image"), System.Drawing.Image)
        Me.KeypadButton2.Location = New System.Drawing.Point(822, 119)
        Me.KeypadButton2.Name = "bt_2"
        Me.KeypadButton2.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton2.TabIndex = 269
        Me.KeypadButton2.Tag = "2"
        Me.KeypadButton2.UseVisualStyleBackColor = True
        'KeypadButton3
        Me.KeypadButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton3.Image = CType(resources.GetObject("bt_3.Image"), System.Drawing.Image)
        Me.KeypadButton3.Location = New System.Drawing.Point(881, 119)
        Me.KeypadButton3.Name = "bt_3"
        Me.KeypadButton3.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton3.TabIndex = 270
        Me.KeypadButton3.Tag = "3"
        Me.KeypadButton3.UseVisualStyleBackColor = True
        'KeypadButton7
        Me.KeypadButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton7.Image = CType(resources.GetObject("bt_7.Image"), System.Drawing.Image)
        Me.KeypadButton7.Location = New System.Drawing.Point(763, 1)
        Me.KeypadButton7.Name = "bt_7"
        Me.KeypadButton7.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton7.TabIndex = 271
        Me.KeypadButton7.Tag = "7"
        Me.KeypadButton7.UseVisualStyleBackColor = True
        'Button32
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(140, 1)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(60, 60)
        Me.Button32.TabIndex = 297
        Me.Button32.Tag = "E"
        Me.Button32.Text = "E"
        Me.Button32.UseVisualStyleBackColor = True
        'KeypadButton0
        Me.KeypadButton0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton0.Image = CType(resources.GetObject("bt_0.Image"), System.Drawing.Image)
        Me.KeypadButton0.Location = New System.Drawing.Point(940, 1)
        Me.KeypadButton0.Name = "bt_0"
        Me.KeypadButton0.Size = New System.Drawing.Size(60, 119)
        Me.KeypadButton0.TabIndex = 272
        Me.KeypadButton0.Tag = "0"
        Me.KeypadButton0.UseVisualStyleBackColor = True
        'Button33
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(81, 1)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 296
        Me.Button33.Tag = "R"
        Me.Button33.Text = "R"
        Me.Button33.UseVisualStyleBackColor = True
        'bt_ce
        Me.bt_ce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ce.Location = New System.Drawing.Point(940, 119)
        Me.bt_ce.Name = "bt_ce"
        Me.bt_ce.Size = New System.Drawing.Size(60, 60)
        Me.bt_ce.TabIndex = 273
        Me.bt_ce.Tag = "CE"
        Me.bt_ce.Text = "CE"
        Me.bt_ce.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(435, 1)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 274
        Me.Button11.Tag = "Y"
        Me.Button11.Text = "Y"
        Me.Button11.UseVisualStyleBackColor = True
        'Button13
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(439, 119)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(132, 60)
        Me.Button13.TabIndex = 294
        Me.Button13.Tag = "She"
        Me.Button13.Text = "She"
        Me.Button13.UseVisualStyleBackColor = True
        'Button10
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(494, 1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 275
        Me.Button10.Tag = "U"
        Me.Button10.Text = "U"
        Me.Button10.UseVisualStyleBackColor = True
        'Button14
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(199, 1)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 293
        Me.Button14.Tag = "T"
        Me.Button14.Text = "T"
        Me.Button14.UseVisualStyleBackColor = True
        'Button9
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(612, 1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 60)
        Me.Button9.TabIndex = 276
        Me.Button9.Tag = "Intro"
        Me.Button9.Text = "Intro"
        Me.Button9.UseVisualStyleBackColor = True
        'Button15
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(380, 119)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 60)
        Me.Button15.TabIndex = 292
        Me.Button15.Tag = "V"
        Me.Button15.Text = "V"
        Me.Button15.UseVisualStyleBackColor = True
        'Button16
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(321, 119)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(60, 60)
        Me.Button16.TabIndex = 291
        Me.Button16.Tag = "C"
        Me.Button16.Text = "C"
        Me.Button16.UseVisualStyleBackColor = True
        'Button17
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(262, 119)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(60, 60)
        Me.Button17.TabIndex = 290
        Me.Button17.Tag = "X"
        Me.Button17.Text = "X"
        Me.Button17.UseVisualStyleBackColor = True
        'Button5
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(570, 119)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 280
        Me.Button5.Tag = "<"
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(629, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 60)
        Me.Button2.TabIndex = 281
        Me.Button2.Tag = "$"
        Me.Button2.Text = "$"
        Me.Button2.UseVisualStyleBackColor = True
        'Button21
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(376, 1)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(60, 60)
        Me.Button21.TabIndex = 282
        Me.Button21.Tag = "I"
        Me.Button21.Text = "I"
        Me.Button21.UseVisualStyleBackColor = True
        'Button22
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(317, 1)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(60, 60)
        Me.Button22.TabIndex = 286
        Me.Button22.Tag = "O"
        Me.Button22.Text = "O"
        Me.Button22.UseVisualStyleBackColor = True
        'Button34
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(688, 60)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(65, 119)
        Me.Button34.TabIndex = 283
        Me.Button34.Tag = "Z"
        Me.Button34.Text = "Z"
        Me.Button34.UseVisualStyleBackColor = True
        'Button35
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(258, 1)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(60, 60)
        Me.Button35.TabIndex = 285
        Me.Button35.Tag = "P"
        Me.Button35.Text = "P"
        Me.Button35.UseVisualStyleBackColor = True
        'Button36
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(553, 1)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 284
        Me.Button36.Tag = "H"
        Me.Button36.Text = "H"
        Me.Button36.UseVisualStyleBackColor = True
        'Button23
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(216, 60)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(60, 60)
        Me.Button23.TabIndex = 306
        Me.Button23.Tag = "S"
        Me.Button23.Text = "S"
        Me.Button23.UseVisualStyleBackColor = True
        'Button29
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(39, 60)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(60, 60)
        Me.Button29.TabIndex = 300
        Me.Button29.Tag = ","
        Me.Button29.Text = ","
        Me.Button29.UseVisualStyleBackColor = True
        'Button30
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(98, 60)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(60, 60)
        Me.Button30.TabIndex = 299
        Me.Button30.Tag = "."
        Me.Button30.Text = "."
        Me.Button30.UseVisualStyleBackColor = True
        'Button31
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(157, 60)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(60, 60)
        Me.Button31.TabIndex = 298
        Me.Button31.Tag = "-"
        Me.Button31.Text = "-"
        Me.Button31.UseVisualStyleBackColor = True
        'Button12
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(452, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 295
        Me.Button12.Tag = "G"
        Me.Button12.Text = "G"
        Me.Button12.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(570, 60)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 277
        Me.Button8.Tag = "N"
        Me.Button8.Text = "N"
        Me.Button8.UseVisualStyleBackColor = True
        'Button7
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(511, 60)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 278
        Me.Button7.Tag = "B"
        Me.Button7.Text = "B"
        Me.Button7.UseVisualStyleBackColor = True
        'Button6
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(629, 60)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 279
        Me.Button6.Tag = "M"
        Me.Button6.Text = "M"
        Me.Button6.UseVisualStyleBackColor = True
        'Button18
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(275, 60)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(60, 60)
        Me.Button18.TabIndex = 289
        Me.Button18.Tag = "J"
        Me.Button18.Text = "J"
        Me.Button18.UseVisualStyleBackColor = True
        'Button19
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(334, 60)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(60, 60)
        Me.Button19.TabIndex = 288
        Me.Button19.Tag = "K"
        Me.Button19.Text = "K"
        Me.Button19.UseVisualStyleBackColor = True
        'Button20
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(393, 60)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 60)
        Me.Button20.TabIndex = 287
        Me.Button20.Tag = "L"
        Me.Button20.Text = "L"
        Me.Button20.UseVisualStyleBackColor = True
        'KeypadButton1
        Me.KeypadButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeypadButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeypadButton1.Image = CType(resources.GetObject("bt_1.Image"), System.Drawing.Image)
        Me.KeypadButton1.Location = New System.Drawing.Point(763, 119)
        Me.KeypadButton1.Name = "bt_1"
        Me.KeypadButton1.Size = New System.Drawing.Size(60, 60)
        Me.KeypadButton1.TabIndex = 268
        Me.KeypadButton1.Tag = "1"
        Me.KeypadButton1.UseVisualStyleBackColor = True
        'lb_nombrefamilias
        Me.lb_nombrefamilias.AutoSize = True
        Me.lb_nombrefamilias.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombrefamilias.Location = New System.Drawing.Point(175, 210)
        Me.lb_nombrefamilias.Name = "lb_nombrefamilias"
        Me.lb_nombrefamilias.Size = New System.Drawing.Size(66, 18)
        Me.lb_nombrefamilias.TabIndex = 313
        Me.lb_nombrefamilias.Text = "Label8"
        'PanelTactil_familias
        Me.PanelTactil_familias.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelTactil_familias.ColorActivado = True
        Me.PanelTactil_familias.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelTactil_familias.ColorLabelAccionPanel = System.Drawing.Color.White
        Me.PanelTactil_familias.ColorVisible = True
        Me.PanelTactil_familias.FlechaDerVisible = True
        Me.PanelTactil_familias.FlechaIzqVisible = True
        Me.PanelTactil_familias.Location = New System.Drawing.Point(14, 240)
        Me.PanelTactil_familias.MovimientoActivado = True
        Me.PanelTactil_familias.MovimientoVisible = True
        Me.PanelTactil_familias.Name = "PanelTactil_familias"
        Me.PanelTactil_familias.NumColumnasPanelInterno = 5
        Me.PanelTactil_familias.NumFilasPanelInterno = 1
        Me.PanelTactil_familias.Size = New System.Drawing.Size(449, 112)
        Me.PanelTactil_familias.TabIndex = 310
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.PictureBox13)
        Me.GroupBox2.Controls.Add(Me.PictureBox12)
        Me.GroupBox2.Controls.Add(Me.lb_color)
        Me.GroupBox2.Controls.Add(Me.Bt_color)
        Me.GroupBox2.Controls.Add(Me.pic_imagen)
        Me.GroupBox2.Controls.Add(Me.lb_insertarimagen)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 349)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(449, 94)
        Me.GroupBox2.TabIndex = 309
        Me.GroupBox2.TabStop = False
        'PictureBox13
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.InitialImage = CType(resources.GetObject("PictureBox13.InitialImage"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(201, 34)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 375
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Tag = ""
        Me.PictureBox13.Visible = False
        'PictureBox12
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.InitialImage = CType(resources.GetObject("PictureBox12.InitialImage"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(18, 34)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 374
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Tag = ""
        Me.PictureBox12.Visible = False
        'pic_imagen
        Me.pic_imagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_imagen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic_imagen.Location = New System.Drawing.Point(100, 10)
        Me.pic_imagen.Name = "pic_imagen"
        Me.pic_imagen.Size = New System.Drawing.Size(90, 81)
        Me.pic_imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_imagen.TabIndex = 290
        Me.pic_imagen.TabStop = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.List_zonas)
        Me.GroupBox1.Controls.Add(Me.lb_productopreparado)
        Me.GroupBox1.Controls.Add(Me.Check_mostrarcaja)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 59)
        Me.GroupBox1.TabIndex = 308
        Me.GroupBox1.TabStop = False
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(254, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 307
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = ""
        Me.PictureBox1.Visible = False
        'PictureBox4
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(115, 155)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 299
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = ""
        Me.PictureBox4.Visible = False
        'PictureBox3
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(328, 155)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 298
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = ""
        Me.PictureBox3.Visible = False
        'frmPrincipal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PRODUCTOS VENTA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SeparacionSuperior.ResumeLayout(False)
        Me.SeparacionSuperior.PerformLayout()
        Me.Panel_productoselaborados.ResumeLayout(False)
        Me.Panel_productoselaborados.PerformLayout()
        CType(Me.grid_productoselaborados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ingredientesincluidos.ResumeLayout(False)
        Me.Panel_ingredientesincluidos.PerformLayout()
        CType(Me.grid_ingredientes_incluidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_cantidad_ingrediente.ResumeLayout(False)
        Me.panel_cantidad_ingrediente.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_productos.ResumeLayout(False)
        Me.panel_productos.PerformLayout()
        CType(Me.grid_ingredientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_productosventa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SeparacionInferior.ResumeLayout(False)
        Me.PanelFondo.ResumeLayout(False)
        Me.panel_datosproveedor.ResumeLayout(False)
        Me.panel_datosproveedor.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelTeclado.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
