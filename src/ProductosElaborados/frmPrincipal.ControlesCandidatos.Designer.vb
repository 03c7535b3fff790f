Namespace ProductosElaborados
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_precioventa As TextBox
    Friend WithEvents Bt_color As Button
    Friend WithEvents Check_mostrarcaja As CheckBox
    Friend WithEvents pic_imagen As PictureBox
    Friend WithEvents txt_descripcion As TextBox
    Friend WithEvents txt_posicionpantalla As TextBox
    Friend WithEvents lb_posicionpantalla As Label
    Friend WithEvents stoizquierda As Button
    Friend WithEvents stoderecha As Button
    Friend WithEvents panel_productos As Panel
    Friend WithEvents alturagrid As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents grid_ingredientes As DataGridView
    Friend WithEvents bt_ingredientes As Button
    Friend WithEvents bt_productos As Button
    Friend WithEvents grid_productosventa As DataGridView
    Friend WithEvents PanelFondo As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents PanelTactil_familias As PanelTactil2017.PanelTactil
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents panel_datosproveedor As Panel
    Friend WithEvents lb_nombrefamilias As Label
    Friend WithEvents lblCodFamilia As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents PanelTeclado As Panel
    Friend WithEvents KeypadButton8 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents KeypadButton9 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents KeypadButton6 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents KeypadButton5 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents KeypadButton4 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents KeypadButton1 As Button
    Friend WithEvents KeypadButton2 As Button
    Friend WithEvents KeypadButton3 As Button
    Friend WithEvents KeypadButton7 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents KeypadButton0 As Button
End Class
End Namespace
