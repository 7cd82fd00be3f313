' Handles the main form's data-entry boxes, the on-screen keyboard and the logo button. Click or
' Enter on a box gives it the focus colour, and Enter or Tab in its KeyPress handler moves on to
' the next box in a fixed cycle. GotFocus stores the focused box in txtDatos, and every keyboard
' button writes into that box through EscribirTeclado. Typing, toggling double numbering or
' pressing a keyboard key puts the form into edit mode: Aceptar and Cancelar are shown, and the
' delete-test-data and exit buttons are hidden. LostFocus puts the normal box colour back.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Target box for the on-screen keyboard. It is Nothing until one of the boxes in
    ''' Seleccionarcontenido first gets focus. LostFocus does not clear it, so it still points at
    ''' the last edited box after a keyboard button takes the focus.
    ''' </summary>
    Dim txtDatos As TextBox

#Region "ENTRADAS/SALIDAS"
    ''' <summary>
    ''' The Enter event is handled too, so tabbing into the box colours it just as a click does. The
    ''' focus colour is set after colorcajatexto, so it is the last colour this box gets in the
    ''' handler.
    ''' </summary>
    Private Sub txt_nombre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nombre.Click, txt_nombre.Enter
        txt_nombre.Focus()
        colorcajatexto()
        txt_nombre.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    ''' <summary>
    ''' Same pattern as txt_nombre: focus, colorcajatexto, then the focus colour on this box only.
    ''' </summary>
    Private Sub txt_nif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nif.Click, txt_nif.Enter
        txt_nif.Focus()
        colorcajatexto()
        txt_nif.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_direccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_direccion.Click, txt_direccion.Enter
        txt_direccion.Focus()
        colorcajatexto()
        txt_direccion.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_poblacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_poblacion.Click, txt_poblacion.Enter
        txt_poblacion.Focus()
        colorcajatexto()
        txt_poblacion.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_provincia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_provincia.Click, txt_provincia.Enter
        txt_provincia.Focus()
        colorcajatexto()
        txt_provincia.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_pais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pais.Click, txt_pais.Enter
        txt_pais.Focus()
        colorcajatexto()
        txt_pais.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    ''' <summary>
    ''' The postal code box gets the same highlight, and its keyboard input is filtered later in
    ''' EscribirTeclado.
    ''' </summary>
    Private Sub txt_cp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cp.Click, txt_cp.Enter
        txt_cp.Focus()
        colorcajatexto()
        txt_cp.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_telefono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_telefono.Click, txt_telefono.Enter
        txt_telefono.Focus()
        colorcajatexto()
        txt_telefono.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_mail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mail.Click, txt_mail.Enter
        txt_mail.Focus()
        colorcajatexto()
        txt_mail.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    Private Sub txt_web_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_web.Click, txt_web.Enter
        txt_web.Focus()
        colorcajatexto()
        txt_web.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

    ''' <summary>
    ''' The starting invoice number box is highlighted on click like the address boxes.
    ''' txtBoletaInicial has no click handler here; it is coloured only through GotFocus.
    ''' </summary>
    Private Sub txtNumFacInicial_Click(sender As Object, e As EventArgs) Handles txtNumFacInicial.Click, txtNumFacInicial.Enter
        txtNumFacInicial.Focus()
        colorcajatexto()
        txtNumFacInicial.BackColor = _Cambiar_Color.ObtenerColor_Foco
    End Sub

#Region "saltos de texto"
    ''' <summary>
    ''' Any key press here, even one that leaves the text unchanged, counts as an edit and switches
    ''' the visible buttons. The Enter or Tab check compares the character code with the Keys value:
    ''' Enter sends Chr(13), and Asc gives 13, which equals Keys.Enter.
    ''' </summary>
    Private Sub txt_nif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_nif.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        ' Enter or Tab moves to the next field. The order is nif, direccion, poblacion,
        ' provincia, pais, cp, telefono, mail, web, NumFacInicial, and then back to nombre.
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_direccion.Focus()
            colorcajatexto()
            txt_direccion.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    ''' <summary>
    ''' Same as the nif handler, and the next box in the cycle is poblacion.
    ''' </summary>
    Private Sub txt_direccion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_direccion.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_poblacion.Focus()
            colorcajatexto()
            txt_poblacion.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    Private Sub txt_poblacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_poblacion.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_provincia.Focus()
            colorcajatexto()
            txt_provincia.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub


    Private Sub txt_provincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_provincia.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_pais.Focus()
            colorcajatexto()
            txt_pais.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    Private Sub txt_pais_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_pais.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_cp.Focus()
            colorcajatexto()
            txt_cp.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    ''' <summary>
    ''' After the postal code, Enter or Tab moves to the telephone box.
    ''' </summary>
    Private Sub txt_cp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cp.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_telefono.Focus()
            colorcajatexto()
            txt_telefono.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    Private Sub txt_telefono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_telefono.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_mail.Focus()
            colorcajatexto()
            txt_mail.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    Private Sub txt_mail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mail.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_web.Focus()
            colorcajatexto()
            txt_web.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    Private Sub txt_web_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_web.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txtNumFacInicial.Focus()
            colorcajatexto()
            txtNumFacInicial.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub

    ''' <summary>
    ''' Last box in the cycle, so Enter or Tab wraps back to txt_nombre. txtBoletaInicial is never
    ''' reached this way, even while it is visible.
    ''' </summary>
    Private Sub txtNumFacInicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumFacInicial.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
        If (Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab) Then
            txt_nombre.Focus()
            colorcajatexto()
            txt_nombre.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub
#End Region

#End Region


    ''' <summary>
    ''' _Instance is set to Nothing when the form closes, so any later check of _Instance finds no
    ''' open form.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _Instance = Nothing
    End Sub

    ''' <summary>
    ''' The three double-numbering controls are always shown or hidden together. Toggling the box
    ''' either way counts as an edit, so Aceptar and Cancelar appear.
    ''' </summary>
    Private Sub chkDobleNumeracion_CheckedChanged(sender As Object, e As EventArgs) Handles chkDobleNumeracion.CheckedChanged
        If chkDobleNumeracion.Checked Then
            Label4.Visible = True
            txtBoletaInicial.Visible = True
            lblUltBoleta.Visible = True
        Else
            Label4.Visible = False
            txtBoletaInicial.Visible = False
            lblUltBoleta.Visible = False
        End If
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False
    End Sub

    ''' <summary>
    ''' The logo removal is written straight away through the screen's connection and does not wait for Aceptar or
    ''' Cancelar. The edit buttons are also left unchanged.
    ''' </summary>
    Private Sub btnQuitarLogo_Click(sender As Object, e As EventArgs) Handles btnQuitarLogo.Click
        ' Both the shown image and the Tag are cleared, so the picture box keeps no record of the
        ' old logo.
        pic_foto.Image = Nothing
        pic_foto.Tag = ""
        Call _conexNet.Update_BD_Local("DatosEmpresaFacturacion", "Logo=''", "", False, "", False, "", "", "", -1)
    End Sub

#Region "teclados virtuales"

    ''' <summary>
    ''' One handler serves every on-screen key: the digits, bt_ce and the ButtonN letters. Each
    ''' sends itself to EscribirTeclado, which reads the key meaning from the button's Tag and not
    ''' from its text.
    ''' </summary>
    Private Sub ComprobarTeclado(sender As Object, e As EventArgs) Handles bt_0.Click, bt_1.Click, bt_2.Click, bt_3.Click, bt_4.Click, bt_5.Click, bt_6.Click, bt_7.Click, bt_8.Click, bt_9.Click, bt_ce.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button2.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button29.Click, Button30.Click, Button31.Click, Button32.Click, Button33.Click, Button34.Click, Button35.Click, Button36.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' Builds the new text in txtDatos from one key. Characters are always appended at the end and
    ''' backspace always removes the last one, so the caret position never matters. Public, so code
    ''' outside these handlers can also press a key by passing any Button with a Tag.
    ''' </summary>
    Public Sub EscribirTeclado(tecla As Object)
        Dim codigoTecla As Integer

        ' Nothing happens, not even the switch to edit mode, before any box has had focus.
        If txtDatos Is Nothing Then Return

        ' Seleccionarcontenido selects all on focus, so the first key replaces the whole content.
        ' With "28001" fully selected, pressing 4 clears the box and leaves "4". An empty box also
        ' passes this test, because 0 = 0, which clears nothing.
        If txtDatos.SelectionLength = txtDatos.Text.Length Then
            txtDatos.Text = ""
        End If

        ' Moves the caret to the end so it matches where the next character is appended.
        txtDatos.SelectionStart = txtDatos.Text.Length

        Dim boton As Button = tecla

        ' A Tag longer than one character names a special key: RETROCESO is Keys.Back and BARRA is
        ' Keys.Space, a space.
        If boton.Tag.Length > 1 Then
            ' A long Tag other than RETROCESO or BARRA leaves codigoTecla at 0, which the write
            ' step ignores.
            If boton.Tag = "RETROCESO" Then codigoTecla = Keys.Back
            If boton.Tag = "BARRA" Then codigoTecla = Keys.Space
        Else
            Dim letra As Char = boton.Tag
            ' The postal code and telephone boxes pass the key through textoSoloNumeros, so a
            ' letter gives no character there.
            Select Case txtDatos.Name
                Case "txt_cp", "txt_telefono"
                    letra = comprobaciones.textoSoloNumeros(boton.Tag)
                Case Else

            End Select
            ' Turns the character into its code. Tag "A" gives 65, and a digit Tag "7" gives 55.
            codigoTecla = Asc(letra)
        End If
        ' Errors in the write block are passed over, and the edit-mode buttons below are still
        ' switched. On Error GoTo 0 restores normal error handling afterwards.
        On Error Resume Next
        ' A read-only box keeps its text, but the key press still puts the form into edit mode.
        If Not txtDatos.ReadOnly Then
            ' Backspace on empty text changes nothing, and an Enter code or no character is never
            ' written into the box.
            If codigoTecla = Keys.Back And Len(txtDatos.Text) > 0 Then
                ' Removes one character from the end: "1234" becomes "123".
                txtDatos.Text = txtDatos.Text.Substring(0, Len(txtDatos.Text) - 1)
            Else
                ' Keys.Space is 32, so BARRA appends Chr(32), a space. Code 0 comes from an
                ' unknown long Tag or from a character filtered out by textoSoloNumeros.
                If codigoTecla <> Keys.Back And codigoTecla <> Keys.Enter And codigoTecla <> 0 Then
                    txtDatos.Text = txtDatos.Text & Chr(codigoTecla)
                End If
            End If
        End If
        On Error GoTo 0

        ' Reached after every key once a target box exists, even if the text did not change.
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False

    End Sub
#End Region

    ''' <summary>
    ''' Handles twelve boxes, txtBoletaInicial among them. It records the sender as the keyboard
    ''' target, colours it and selects all its text. That select-all is what lets EscribirTeclado
    ''' replace the whole content on the first key. backcolor and SelectAll are called late-bound on
    ''' the Object sender.
    ''' </summary>
    Private Sub Seleccionarcontenido(sender As Object, e As EventArgs) Handles txt_nombre.GotFocus, txt_mail.GotFocus, txt_nif.GotFocus, txt_cp.GotFocus, txt_poblacion.GotFocus, txtNumFacInicial.GotFocus, txt_pais.GotFocus, txt_provincia.GotFocus, txt_web.GotFocus, txt_telefono.GotFocus, txt_direccion.GotFocus, txtBoletaInicial.GotFocus
        txtDatos = sender
        sender.backcolor = _Cambiar_Color.ObtenerColor_Foco
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Only the colour is reset on LostFocus. txtDatos keeps the box, so on-screen keys pressed
    ''' after focus moves to a keyboard button still go to this box.
    ''' </summary>
    Private Sub QuitarColorcontenido(sender As Object, e As EventArgs) Handles txt_nombre.LostFocus, txt_mail.LostFocus, txt_nif.LostFocus, txt_cp.LostFocus, txt_poblacion.LostFocus, txtNumFacInicial.LostFocus, txt_pais.LostFocus, txt_provincia.LostFocus, txt_web.LostFocus, txt_telefono.LostFocus, txt_direccion.LostFocus, txtBoletaInicial.LostFocus
        sender.backcolor = _Cambiar_Color.ObtenercolorTextBox
    End Sub
End Class
