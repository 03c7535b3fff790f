Namespace ProductosElaborados
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents bt_incluidos As System.Windows.Forms.Button
    Friend WithEvents SeparacionSuperior As System.Windows.Forms.Panel
    Friend WithEvents SeparacionInferior As System.Windows.Forms.Panel
    Friend WithEvents cmdnuevo As System.Windows.Forms.Button
    Friend WithEvents cmdmodificar As System.Windows.Forms.Button
    Friend WithEvents cmdeliminar As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents bt_aceptar As System.Windows.Forms.Button
    Friend WithEvents bt_salir As System.Windows.Forms.Button
    Friend WithEvents List_zonas As System.Windows.Forms.ComboBox
    Friend WithEvents lb_descripcionnum As System.Windows.Forms.Label
    Friend WithEvents Panel_productoselaborados As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents sito_grid As System.Windows.Forms.Button
    Friend WithEvents lb_productoselaborados As System.Windows.Forms.Label
    Friend WithEvents grid_productoselaborados As System.Windows.Forms.DataGridView
    Friend WithEvents lb_alturacandidadingredientes As System.Windows.Forms.Label
    Friend WithEvents lb_posicionpant As System.Windows.Forms.Label
    Friend WithEvents Panel_ingredientesincluidos As System.Windows.Forms.Panel
    Friend WithEvents lb_nombreproducto As System.Windows.Forms.Label
    Friend WithEvents grid_ingredientes_incluidos As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_datos_completos As System.Windows.Forms.Button
    Friend WithEvents panel_cantidad_ingrediente As System.Windows.Forms.Panel
    Friend WithEvents bt_cancelarcantidad As System.Windows.Forms.Button
    Friend WithEvents txt_cantidad_ingrediente As System.Windows.Forms.TextBox
    Friend WithEvents bt_aceptarcantidad As System.Windows.Forms.Button
    Friend WithEvents lb_pregunta As System.Windows.Forms.Label
    Friend WithEvents sto_ingredientes As System.Windows.Forms.Label
    Friend WithEvents txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_nombre As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_coste As System.Windows.Forms.Label
    Friend WithEvents txt_coste As System.Windows.Forms.TextBox
    Friend WithEvents lb_productopreparado As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lb_insertarimagen As System.Windows.Forms.Label
    Friend WithEvents lb_color As System.Windows.Forms.Label
    Friend WithEvents lb_descripcionnumerica As System.Windows.Forms.Label
    Friend WithEvents Lb_impuesto As System.Windows.Forms.Label
    Friend WithEvents lb_codigoproducto As System.Windows.Forms.Label
    Friend WithEvents txt_impuesto As System.Windows.Forms.TextBox
    Friend WithEvents lb_pvp As System.Windows.Forms.Label
End Class
End Namespace
