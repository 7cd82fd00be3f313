Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents Separacioninferior As System.Windows.Forms.Panel
    Friend WithEvents SeparacionSuperior As System.Windows.Forms.Panel
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents bt_salir As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDatosEmpresa As System.Windows.Forms.Label
    Friend WithEvents Check_10 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_A5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_A4 As System.Windows.Forms.CheckBox
    Friend WithEvents rd_noincluidos As System.Windows.Forms.RadioButton
    Friend WithEvents rd_incluidos As System.Windows.Forms.RadioButton
    Friend WithEvents pic_foto As System.Windows.Forms.PictureBox
    Friend WithEvents lb_ultimonumero As System.Windows.Forms.Label
    Friend WithEvents txtNumFacInicial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDatosFactura As System.Windows.Forms.Label
    Friend WithEvents txt_web As System.Windows.Forms.TextBox
    Friend WithEvents lb_web As System.Windows.Forms.Label
    Friend WithEvents txt_pais As System.Windows.Forms.TextBox
    Friend WithEvents lb_pais As System.Windows.Forms.Label
    Friend WithEvents txt_provincia As System.Windows.Forms.TextBox
    Friend WithEvents lb_provincia As System.Windows.Forms.Label
    Friend WithEvents txt_direccion As System.Windows.Forms.TextBox
    Friend WithEvents lb_direccion As System.Windows.Forms.Label
    Friend WithEvents txt_telefono As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_mail As System.Windows.Forms.TextBox
    Friend WithEvents lb_mail As System.Windows.Forms.Label
    Friend WithEvents txt_poblacion As System.Windows.Forms.TextBox
    Friend WithEvents lb_poblacion As System.Windows.Forms.Label
    Friend WithEvents txt_cp As System.Windows.Forms.TextBox
    Friend WithEvents lb_cp As System.Windows.Forms.Label
End Class
