Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lb_color_actual As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Lb_color8 As System.Windows.Forms.Label
    Friend WithEvents txt_color1 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color7 As System.Windows.Forms.Label
    Friend WithEvents txt_color3 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color2 As System.Windows.Forms.Label
    Friend WithEvents txt_color5 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color3 As System.Windows.Forms.Label
    Friend WithEvents txt_color7 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color4 As System.Windows.Forms.Label
    Friend WithEvents txt_color4 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color6 As System.Windows.Forms.Label
    Friend WithEvents txt_color6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_color8 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color5 As System.Windows.Forms.Label
End Class
