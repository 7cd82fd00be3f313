' Saves the company billing setup entered on the form and manages the form's edit state.
' GrabarDatosEmpresa copies a newly chosen logo into the Imagenes folder and writes the company
' details. It then writes the print size, the first invoice and receipt numbers, and the option
' flags; GrabacionBD stores each flag as a delete-then-insert in Parametros. The logo, paper-size
' and radio-button handlers show the accept and cancel buttons and hide exit and test-data
' deletion. GrabarDatosEmpresa swaps them back at the end. pic_foto.Tag is the shared state:
' pic_foto_Click sets it to the chosen file's path, and GrabarDatosEmpresa reads it to decide
' whether to copy a logo.
#Region "Librerias"
Imports Utilidades
Imports System.Data.OleDb
Imports System.IO


#End Region
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The logo step runs first because RutaFoto must be known before the company UPDATE is built.
    ''' The writes are issued one after another, so an exception in a later one leaves the earlier
    ''' ones stored.
    ''' </summary>
    Private Sub GrabarDatosEmpresa()

        Dim Consulta As String = ""
        Dim ConsultaFac As String = ""

        Dim RutaFoto As String = ""
        Dim name As String = ""

        Dim Tamaño As String = "A4"

        'GUARDA LA FOTO SI HA HABIDO ALGUN CAMBIO
        If pic_foto.Tag <> "" Then
            ' A failed copy does not stop the save. If the file did not reach Imagenes, RutaFoto
            ' is emptied and the Logo column keeps its stored value.
            On Error Resume Next
            name = pic_foto.Tag
            ' Only the file name is kept, so the picked file lands directly in Imagenes; for
            ' example, C:\fotos\marca.jpg becomes Imagenes\marca.jpg and Logo is set to marca.jpg.
            RutaFoto = System.IO.Path.GetFileName(name)
            FileCopy(name, Application.StartupPath & "\Imagenes\" & RutaFoto)
            On Error GoTo 0
            If Not File.Exists(Application.StartupPath & "\Imagenes\" & RutaFoto) Then RutaFoto = ""
        Else 'SALIMOS DE AQUI CUANDO NO SE PULSA EN CAMBIAR O ELIMINAR LOGO 
            If File.Exists(Application.StartupPath & "\Imagenes\logo.bmp") Then
                ' This reloads logo.bmp into the preview. Image.FromFile keeps that file open for
                ' as long as the image is in use.
                pic_foto.Image = Image.FromFile(Application.StartupPath & "\Imagenes\logo.bmp")
                name = pic_foto.Tag
                RutaFoto = System.IO.Path.GetFileName(name)
            End If
            ' On this path RutaFoto always ends empty, so the Logo column keeps its stored value.
            RutaFoto = ""
        End If
        'GUARDA TODOS LOS DATOS DE LA EMPRESA
        Dim fact_completa As Boolean

        ' If neither radio button is checked, fact_completa keeps the Boolean default False.
        If rd_incluidos.Checked Then
            fact_completa = True        'TRUE ES CON DIRECCION
        Else
            If rd_noincluidos.Checked Then
                fact_completa = False   'False es SIN DIRECCION
            End If
        End If

        ' The codes are the ones cargardatoscliente reads. When no box is checked, Tamaño keeps its initial "A4".
        If Check_A4.Checked = True Then Tamaño = "A4" Else If Check_A5.Checked = True Then Tamaño = "A5" Else If Check_10.Checked = True Then Tamaño = "TK1"

        'COMPRUEBA QUE NO ALMACENA ALGUN DATO VACIO.
        Me.txt_nombre.Text = IIf(IsDBNull(Me.txt_nombre.Text), "", Me.txt_nombre.Text)
        Me.txt_nif.Text = IIf(IsDBNull(Me.txt_nif.Text), "", Me.txt_nif.Text)
        Me.txt_direccion.Text = IIf(IsDBNull(Me.txt_direccion.Text), "", Me.txt_direccion.Text)
        Me.txt_poblacion.Text = IIf(IsDBNull(Me.txt_poblacion.Text), "", Me.txt_poblacion.Text)
        Me.txt_provincia.Text = IIf(IsDBNull(Me.txt_provincia.Text), "", Me.txt_provincia.Text)
        Me.txt_cp.Text = IIf(IsDBNull(Me.txt_cp.Text), "", Me.txt_cp.Text)
        Me.txt_telefono.Text = IIf(IsDBNull(Me.txt_telefono.Text), "", Me.txt_telefono.Text)
        Me.txt_pais.Text = IIf(IsDBNull(Me.txt_pais.Text), "", Me.txt_pais.Text)
        Me.txt_mail.Text = IIf(IsDBNull(Me.txt_mail.Text), "", Me.txt_mail.Text)
        Me.txt_web.Text = IIf(IsDBNull(Me.txt_web.Text), "", Me.txt_web.Text)

        ' The statement has no WHERE, so every row of DatosEmpresaFacturacion takes these values.
        ' Replace doubles single quotes, so O'Brien is written as O''Brien inside the literal.
        Consulta = "UPDATE DatosEmpresaFacturacion Set "
        Consulta = Consulta & "Nombre='" & Replace(txt_nombre.Text, "'", "''") & "' ,"
        Consulta = Consulta & "NIF='" & Replace(txt_nif.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Direccion='" & Replace(txt_direccion.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Poblacion='" & Replace(txt_poblacion.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Provincia='" & Replace(txt_provincia.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Pais='" & Replace(txt_pais.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Mail='" & Replace(txt_mail.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Web='" & Replace(txt_web.Text, "'", "''") & "' ,"
        Consulta = Consulta & "Telefono='" & Replace(txt_telefono.Text, "'", "''") & "' ,"
        Consulta = Consulta & "CP='" & Replace(txt_cp.Text, "'", "''") & "' ,"
        ' Each clause ends with " ,". Fact_completa has no trailing comma and must stay the last
        ' clause, and the optional Logo clause must come before it.
        If RutaFoto <> "" Then Consulta = Consulta & "Logo='" & Replace(RutaFoto, "'", "''") & "' ,"
        ' Concatenating the Boolean gives its text, so the column receives 'True' or 'False' as a
        ' quoted literal.
        Consulta = Consulta & "Fact_completa='" & fact_completa & "' "
        Call _conexNet.Update_BD_Local("DatosEmpresaFacturacion", Consulta, "")
        ' OleDb binds ? placeholders by position, so the parameter name is only a label.
        ' ExecuteNonQuery needs _conexion to be open, and without a WHERE every row of
        ' EmpresaImpresion gets the size code.
        Dim cmdTamaño As New OleDbCommand("UPDATE EmpresaImpresion SET ESPR_PATH_IMG = ?", _conexion)
        cmdTamaño.Parameters.AddWithValue("ESPR_PATH_IMG", Tamaño)
        cmdTamaño.ExecuteNonQuery()

        'COMPRUEBA QUE EL ULTIMO NUM. DE FACTURA ACTUAL ES MAYOR O IGUAL AL QUE SE VA A GRABAR SINO ACTUALIZA LOS DATOS DE FACTURACION.
        If IsNumeric(txtNumFacInicial.Text) AndAlso CLng(txtNumFacInicial.Text) > UltimoNumFactura() Then
            ConsultaFac = "UPDATE FacturaVenta Set "
            ' The text is written as typed; it has already passed IsNumeric by this point.
            ConsultaFac = ConsultaFac & "factura='" & txtNumFacInicial.Text & "' "
            Call _conexNet.Update_BD_Local("FacturaVenta", ConsultaFac, "")
        Else
            MsgBox("No puede actualizar la factura porque el numero de factura inicial es menor que el último número de factura creado" & vbNewLine &
                   "Introduzca un numero de factura mayor para la siguiente factura.", MsgBoxStyle.Information, "Información")
        End If

        ' Receipt numbering is checked and saved only when double numbering is on. The Doble
        ' Numeracion flag below is written in both cases.
        If chkDobleNumeracion.Checked Then
            'COMPRUEBA QUE EL ULTIMO NUM. DE BOLETA ACTUAL ES MAYOR O IGUAL AL QUE SE VA A GRABAR SINO ACTUALIZA LOS DATOS DE FACTURACION.
            If IsNumeric(txtBoletaInicial.Text) AndAlso CLng(txtBoletaInicial.Text) > UltimoNumBoleta() Then
                ConsultaFac = "UPDATE BoletaVenta Set "
                ConsultaFac = ConsultaFac & "factura='" & txtBoletaInicial.Text & "' "
                Call _conexNet.Update_BD_Local("BoletaVenta", ConsultaFac, "")
            Else
                MsgBox("No puede actualizar la boleta porque el numero de boleta inicial es menor que el último número de boleta creado" & vbNewLine &
                       "Introduzca un numero de boleta mayor para la siguiente facura rápida.", MsgBoxStyle.Information, "Información")
            End If
        End If


        If chkDobleNumeracion.Checked Then
            ' GrabacionBD splits this on commas and trims each part, giving Parametro "Doble
            ' Numeracion", Valor "SI" and Activo 1.
            GrabacionBD("Doble Numeracion,   SI,   1")
        Else
            GrabacionBD("Doble Numeracion,   NO,   0")
        End If

        'GRABAMOS PARAMETROS TICKETBAI
        If chkTicketBai.Checked Then
            ' Inside this branch the IIf always yields "SI" with Activo 1, and the else branch
            ' always writes "NO" with 0. The reminder appears on every save with the option on,
            ' not only when it changes.
            GrabacionBD("AutoFirma TicketBai,   " & IIf(chkTicketBai.Checked = True, "SI", "NO") & ",   " & 1)
            MsgBox("Recuerde que para que el envio del TicketBai sea efectivo, debe de tener bien configurado su entorno, instalado y configurado  AutoFirma. Consulte el manual del programa e instalacion de TicketBai", MsgBoxStyle.Information, "Parametros TicketBai")
            ' An incident is logged only when the saved state differs from the loaded one. Code
            ' 70 is used when the option is on and 71 when it is off.
            If parametroTBAI <> chkTicketBai.Checked Then
                GenerarIncidencia("Parametros TicketBai ", "", "", "", 70, usuario, "Cambio de Parámetro: " & DateTime.Now.ToString())
            End If
        Else
            GrabacionBD("AutoFirma TicketBai,   " & IIf(chkTicketBai.Checked = True, "SI", "NO") & ",   " & 0)
            If parametroTBAI <> chkTicketBai.Checked Then
                GenerarIncidencia("Parametros TicketBai ", "", "", "", 71, usuario, "Cambio de Parámetro: " & DateTime.Now.ToString())
            End If
        End If

        'GRABAMOS PARAMETROS VERIFACTU
        If chkVeriFactu.Checked Then
            ' This mirrors the TicketBai block, with incident code 120 when the option is turned
            ' on and 121 when it is turned off.
            GrabacionBD("AutoFirma VeriFactu,   " & IIf(chkVeriFactu.Checked = True, "SI", "NO") & ",   " & 1)
            MsgBox("Recuerde que para que el envio del VeriFactu sea efectivo, debe de tener bien configurado su entorno, instalado y configurado  AutoFirma. Consulte el manual del programa e instalacion de VeriFactu", MsgBoxStyle.Information, "Parametros VeriFactu")
            If parametroVeriFact <> chkVeriFactu.Checked Then
                GenerarIncidencia("Parametros Veri Factu ", "", "", "", 120, usuario, "Cambio de Parámetro: " & DateTime.Now.ToString())
            End If
        Else
            GrabacionBD("AutoFirma VeriFactu,   " & IIf(chkVeriFactu.Checked = True, "SI", "NO") & ",   " & 0)
            If parametroVeriFact <> chkVeriFactu.Checked Then
                GenerarIncidencia("Parametros Veri Factu ", "", "", "", 121, usuario, "Cambio de Parámetro: " & DateTime.Now.ToString())
            End If
        End If


        ' The flag is written only while the checkbox is visible, so a hidden option leaves its
        ' stored row untouched. Activo is always 0 here, whether the value is SI or NO.
        If chkFacturasRect.Visible = True Then
            GrabacionBD("Generar Facturas Rectificativas,   " & IIf(chkFacturasRect.Checked = True, "SI", "NO") & ",   " & 0)
            If chkFacturasRect.Checked = True Then
                MsgBox("Recuerde que para que el alerta del Envio Automático de Facturas Rectificativas sea efectivo, debe de tener bien configurado su cuenta de correo mediante el Configurador de Correo", MsgBoxStyle.Information, "Parametros Facturas Rectificativas")
            Else
            End If
        End If

        ' The strings are converted to Boolean by Visual Basic. This returns the buttons to view
        ' mode, the reverse of what the change handlers set.
        bt_aceptar.Visible = "false"
        bt_cancelar.Visible = "false"
        bt_salir.Visible = "true"
        bt_eliminardatosprueba.Visible = "true"
        mostrarEliminarDatos()
    End Sub

    ''' <summary>
    ''' Graba el texto "Parametro, Valor, Activo" en la tabla Parametros, donde lo leen las
    ''' consultas de cargardatoscliente.
    ''' </summary>
    Private Sub GrabacionBD(ByVal registro As String)
        ' Deleting by name before inserting leaves exactly one row per parameter. registro needs
        ' at least three comma-separated parts, or campos(1) or campos(2) is out of range. A comma
        ' inside the value would shift the fields, and the third part must convert to an integer.
        Dim campos As String() = Split(registro, ",")
        Dim cmd As New OleDbCommand("DELETE FROM Parametros WHERE Parametro = ?", _conexion)
        cmd.Parameters.AddWithValue("Parametro", Trim(campos(0)))
        cmd.ExecuteNonQuery()
        cmd = New OleDbCommand("INSERT INTO Parametros (Parametro, Valor, Activo) VALUES (?, ?, ?)", _conexion)
        cmd.Parameters.AddWithValue("Parametro", Trim(campos(0)))
        cmd.Parameters.AddWithValue("Valor", Trim(campos(1)))
        cmd.Parameters.AddWithValue("Activo", CInt(Trim(campos(2))))
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The buttons switch to edit mode as soon as the picture is clicked, even if the dialog is
    ''' then cancelled.
    ''' </summary>
    Private Sub pic_foto_Click(sender As Object, e As EventArgs) Handles pic_foto.Click

        bt_aceptar.Visible = "true"
        bt_cancelar.Visible = "true"
        bt_eliminardatosprueba.Visible = "false"
        bt_salir.Visible = "false"

        Dim dlg As New OpenFileDialog

        dlg.Title = "Selecciona una imagen para tu logo de empresa"
        dlg.InitialDirectory = Application.StartupPath
        dlg.Filter = "Imagenes  JPG|*.jpg|Imagenes BMP|*.bmp"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strNombreArchivo As String = dlg.FileName
            If strNombreArchivo.Length > 0 Then
                ' A rejected file leaves Tag and the preview as they were, so saving does not copy
                ' it.
                If validacion_foto(strNombreArchivo) Then
                    ' Tag keeps the source path, and a non-empty Tag is what makes GrabarDatosEmpresa
                    ' copy the file.
                    sender.Tag = strNombreArchivo
                    ' sender is typed Object, so Load is resolved late at run time against the
                    ' PictureBox.
                    sender.Load(strNombreArchivo)
                Else
                    MsgBox("El tamaño del archivo de imagen no puede superar los 75 KBytes", MsgBoxStyle.Information, "Atención Logo")
                End If

            End If
        End If

    End Sub

    Private Function validacion_foto(ByVal cadena As String) As Boolean
        Dim tamaño As Long

        ' FileLen returns bytes, so the limit is 75,000 bytes: a 75,000-byte file passes and a
        ' 75,001-byte file fails.
        tamaño = FileLen(cadena)
        If tamaño > 75000 Then
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' The three size checkboxes act as a single choice. Clearing the other two raises their
    ''' handlers, but with Checked False they do nothing. Unchecking the current box leaves none
    ''' checked.
    ''' </summary>
    Private Sub Check_A4_CheckedChanged(sender As Object, e As EventArgs) Handles Check_A4.CheckedChanged
        If Check_A4.Checked = True Then
            Check_A5.Checked = False
            Check_10.Checked = False
            bt_aceptar.Visible = "true"
            bt_cancelar.Visible = "true"
            bt_eliminardatosprueba.Visible = "false"
            bt_salir.Visible = "false"
        End If
    End Sub

    Private Sub Check_10_CheckedChanged(sender As Object, e As EventArgs) Handles Check_10.CheckedChanged
        If Check_10.Checked = True Then
            Check_A5.Checked = False
            Check_A4.Checked = False
            bt_aceptar.Visible = "true"
            bt_cancelar.Visible = "true"
            bt_eliminardatosprueba.Visible = "false"
            bt_salir.Visible = "false"
        End If
    End Sub

    Private Sub Check_A5_CheckedChanged(sender As Object, e As EventArgs) Handles Check_A5.CheckedChanged
        If Check_A5.Checked = True Then
            Check_A4.Checked = False
            Check_10.Checked = False
            bt_aceptar.Visible = "true"
            bt_cancelar.Visible = "true"
            bt_eliminardatosprueba.Visible = "false"
            bt_salir.Visible = "false"
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on the radio button that loses the check as well as the one that gains
    ''' it, so one switch runs this body twice.
    ''' </summary>
    Private Sub rd_noincluidos_CheckedChanged(sender As Object, e As EventArgs) Handles rd_noincluidos.CheckedChanged
        bt_aceptar.Visible = "true"
        bt_cancelar.Visible = "true"
        bt_eliminardatosprueba.Visible = "false"
        bt_salir.Visible = "false"
    End Sub

    Private Sub rd_incluidos_CheckedChanged(sender As Object, e As EventArgs) Handles rd_incluidos.CheckedChanged
        bt_aceptar.Visible = "true"
        bt_cancelar.Visible = "true"
        bt_eliminardatosprueba.Visible = "false"
        bt_salir.Visible = "false"
    End Sub

    Public Sub colorcajatexto()
        ' Applies the shared color_cajatexto to the company and invoice-number text boxes.
        txt_nombre.BackColor = color_cajatexto
        txt_nif.BackColor = color_cajatexto
        txt_nif.BackColor = color_cajatexto
        txt_direccion.BackColor = color_cajatexto
        txt_poblacion.BackColor = color_cajatexto
        txt_provincia.BackColor = color_cajatexto
        txt_pais.BackColor = color_cajatexto
        txt_cp.BackColor = color_cajatexto
        txt_telefono.BackColor = color_cajatexto
        txt_mail.BackColor = color_cajatexto
        txt_web.BackColor = color_cajatexto
        txt_cp.BackColor = color_cajatexto
        txtNumFacInicial.BackColor = color_cajatexto

    End Sub

    Private Sub bt_eliminardatosprueba_Click(sender As Object, e As EventArgs) Handles bt_eliminardatosprueba.Click
        Dim frmEliminar As New FrmEliminarDatos(_conexion, _disco, _procesador, _idioma)
        Dim result As DialogResult = frmEliminar.ShowDialog()
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' disposed here explicitly.
        frmEliminar.Dispose()

    End Sub
End Class
