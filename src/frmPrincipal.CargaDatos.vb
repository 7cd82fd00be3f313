' Fills the company settings form from the database: paper size, double numbering for boletas,
' company details and logo, starting and last invoice and boleta numbers, the TicketBAI, VeriFactu
' and rectifying-invoice flags. cargardatoscliente drives the whole load, calling
' CargarCheckFacturasRect, UltimoNumFactura, UltimoNumBoleta and coloresfondo along the way. When
' the paper-size, TicketBAI or VeriFactu setting rows are missing, it also writes a default so
' later loads find one. It keeps bdcerrada True while controls are populated and, as its last
' step, copies the loaded control states into the parametro fields. The remaining handlers switch
' the form into edit mode on a key press and route Accept and Cancel to save or reset routines.
Option Explicit On
Imports System.IO
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to the value of empresa at the start of each load.
    ''' </summary>
    Private Nomcaja As String
    Private CodEmpresa As String
    Private NombreImagendelusuario As String
    Private NUMEROFAC As Integer
    ''' <summary>
    ''' True only while cargardatoscliente is populating controls; reset to False as its final
    ''' statement.
    ''' </summary>
    Private bdcerrada As Boolean
    Private parametroFactRect As Boolean
    Private parametroTBAI As Boolean
    ''' <summary>
    ''' Snapshot of the starting invoice number, converted implicitly from the text box text at the
    ''' end of the load.
    ''' </summary>
    Private parametroNumFac As Long
    Private parametroIncluidos As Boolean
    Private parametroVeriFact As Boolean
    ''' <summary>
    ''' Holds -1 when PRIMER_NUM_FAC_ST is null in the database.
    ''' </summary>
    Private PRIMERNUMFACT As Integer
    Private empresa As String
    Private cod_fiscal As String
    Private NombreEmpresa As String

    Public Sub cargardatoscliente()
        Dim codp As String

        bdcerrada = True
        Nomcaja = empresa

        ' Company code is concatenated between two constant SQL fragments.
        Dim sql As String = Constantes.Consulta.Select.IMG_DE_NOMBRE_EMPRE & CodEmpresa & Constantes.Consulta.From.IMG_DE_NOMBRE_EMPRE_Where

        Dim dr4 As DataTableReader = _conexNet.ConsultaBD_DataTableReader(sql)

        ' ESPR_PATH_IMG holds the paper-size code. With no row, A4 is assumed and a row is
        ' inserted so the next load reads a stored value.
        If dr4.Read Then
            codp = dr4.Item("ESPR_PATH_IMG")
        Else
            codp = Constantes.Varios.TAMAÑO_HOJA_A4
            _conexNet.GrabacionBD(Constantes.Inserciones.Insert.IMG_EMPRE)
        End If

        chkDobleNumeracion.Checked = False
        sql = Constantes.Consulta.Where.BOLETA_INICIAL_ON
        dr4 = _conexNet.ConsultaBD_DataTableReader(sql)
        ' Any matching row turns double numbering on; otherwise the checkbox stays unchecked and
        ' is hidden.
        If dr4.Read Then
            chkDobleNumeracion.Checked = True
        Else
            chkDobleNumeracion.Visible = False
        End If

        ' The boleta starting-number box and its labels are shown only when double numbering is
        ' on.
        If chkDobleNumeracion.Checked = True Then
            Label4.Visible = True
            txtBoletaInicial.Visible = True
            lblUltBoleta.Visible = True
        Else
            Label4.Visible = False
            txtBoletaInicial.Visible = False
            lblUltBoleta.Visible = False
        End If


        ' Three independent checks against the paper codes; a code matching none of them leaves
        ' the size checkboxes as they were.
        If codp = Constantes.Varios.TAMAÑO_HOJA_A4 Then
            Check_A4.Checked = True
            Check_A5.Checked = False
            Check_10.Checked = False

        End If

        If codp = "A5" Then
            Check_A4.Checked = False
            Check_A5.Checked = True
            Check_10.Checked = False

        End If

        If codp = "TK1" Then
            Check_A4.Checked = False
            Check_A5.Checked = False
            Check_10.Checked = True

        End If
        Dim mostrarincluidos As Boolean


        Dim sqlFotos As String = Constantes.Consulta.Select.FOTOS_DE_LAS_EMPRESAS
        Dim dr3 As DataTableReader = _conexNet.ConsultaBD_DataTableReader(sqlFotos)
        ' Every returned row overwrites the same controls, so with several rows the last one read
        ' is what the form shows.
        While dr3.Read
            If Not IsDBNull(dr3.Item("img_nombre_archivo")) Then
                If dr3.Item("img_nombre_archivo").ToString.Length > 0 Then
                    ' The image is loaded only if the file exists under the startup folder; On
                    ' Error Resume Next means a file that cannot be decoded leaves the previous
                    ' image in place.
                    If File.Exists(Windows.Forms.Application.StartupPath & Constantes.Separadores.BARRA & dr3.Item("img_nombre_archivo")) Then
                        On Error Resume Next
                        pic_foto.Image = Image.FromFile(Windows.Forms.Application.StartupPath & Constantes.Separadores.BARRA & dr3.Item("img_nombre_archivo"))
                        On Error GoTo 0
                    End If
                End If
                ' Stored even when the name is empty or the file was not found.
                NombreImagendelusuario = dr3.Item("img_nombre_archivo")
            Else
                ' A null image name falls back to the LOGOP logo from the startup folder.
                On Error Resume Next
                If File.Exists(Windows.Forms.Application.StartupPath & Constantes.Separadores.BARRA & Constantes.Listados.LOGOP) Then
                    pic_foto.Image = Image.FromFile(Windows.Forms.Application.StartupPath & Constantes.Separadores.BARRA & Constantes.Listados.LOGOP)
                End If
                On Error GoTo 0

            End If
            txt_nombre.Text = IIf(IsDBNull(dr3.Item("NOMBRE_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("NOMBRE_EMP"))
            txt_nif.Text = IIf(IsDBNull(dr3.Item("NIF_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("NIF_EMP"))
            txt_direccion.Text = IIf(IsDBNull(dr3.Item(Constantes.Campos.DIR_EMP)), Constantes.Varios.CADENA_VACIA, dr3.Item(Constantes.Campos.DIR_EMP))
            txt_poblacion.Text = IIf(IsDBNull(dr3.Item("POB_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("POB_EMP"))
            txt_provincia.Text = IIf(IsDBNull(dr3.Item("PROV_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("PROV_EMP"))
            txt_pais.Text = IIf(IsDBNull(dr3.Item("PAIS_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("PAIS_EMP"))
            txt_cp.Text = IIf(IsDBNull(dr3.Item("CP_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("CP_EMP"))
            txt_telefono.Text = IIf(IsDBNull(dr3.Item("TEL_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("TEL_EMP"))
            txt_mail.Text = IIf(IsDBNull(dr3.Item("MAIL_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("MAIL_EMP"))
            txt_web.Text = IIf(IsDBNull(dr3.Item("WEB_EMP")), Constantes.Varios.CADENA_VACIA, dr3.Item("WEB_EMP"))
            ' IIf evaluates both branches; the "False" string or the database value is converted
            ' implicitly to Boolean.
            mostrarincluidos = IIf(IsDBNull(dr3.Item("MOSTRAR_INCLUIDOS")), "False", dr3.Item("MOSTRAR_INCLUIDOS"))
            If mostrarincluidos Then
                rd_incluidos.Checked = True
                rd_noincluidos.Checked = False
            Else
                rd_noincluidos.Checked = True
                rd_incluidos.Checked = False
            End If
        End While


        Dim sqlNumeros As String = Constantes.Consulta.Select.NUMERO_FACTURA_INICIAL
        Dim dr4b As DataTableReader = _conexNet.ConsultaBD_DataTableReader(sqlNumeros)


        If dr4b.Read Then
            ' A null value or no row both display 0.
            txtNumFacInicial.Text = IIf(IsDBNull(dr4b.Item("NUM_FAC_INICIAL")), 0, dr4b.Item("NUM_FAC_INICIAL"))
        Else
            txtNumFacInicial.Text = 0
        End If
        dr4b.Close()

        sqlNumeros = Constantes.Consulta.Select.NUMERO_BOLETA_INICIAL
        dr4b = _conexNet.ConsultaBD_DataTableReader(sqlNumeros)


        If dr4b.Read Then
            ' Same null and missing-row handling as the invoice starting number, read from the
            ' boleta query.
            txtBoletaInicial.Text = IIf(IsDBNull(dr4b.Item("NUM_fac_inicial")), 0, dr4b.Item("NUM_fac_inicial"))
        Else
            txtBoletaInicial.Text = 0
        End If
        dr4b.Close()


        lb_ultimonumero.Text = "Su Ultimo Número es :" & UltimoNumFactura()
        lblUltBoleta.Text = "Su Ultimo Número de Boletas es :" & UltimoNumBoleta()
        ' The key is empresa followed directly by cod_fiscal, e.g. "1" and "5" give "15".
        ' NUMEROFAC and PRIMERNUMFACT change only when a row is found.
        Dim drNuevo As DataTableReader = _conexNet.ConsultaBD_DataTableReader("SELECT NUM_FAC_INICIAL, PRIMER_NUM_FAC_ST FROM FECHAS_NUM_FACTURA where  empre_num_key = " & empresa & cod_fiscal & Constantes.Consulta.Where.FECHAS_NUM_FACTURA_FIN)
        If drNuevo.Read Then
            NUMEROFAC = drNuevo.Item("NUM_FAC_INICIAL")
            PRIMERNUMFACT = IIf(IsDBNull(drNuevo.Item("PRIMER_NUM_FAC_ST")), -1, drNuevo.Item("PRIMER_NUM_FAC_ST"))
        End If
        drNuevo.Close()
        coloresfondo()

        Dim PAIScod_pais As String = ""
        drNuevo = _conexNet.ConsultaBD_DataTableReader(Constantes.Consulta.Select.CONSULTA_PAIS)

        If drNuevo.Read Then
            ' The country text comes from the NOMBRE_EMP column of the country query and is
            ' compared in lower case below.
            PAIScod_pais = IIf(IsDBNull(drNuevo.Item("NOMBRE_EMP")), "", drNuevo.Item("NOMBRE_EMP"))
        End If
        drNuevo.Close()
        If PAIScod_pais.ToLower = Constantes.Paises.PAIS_ESPAÑA Then

            ' For Spain the TicketBAI and VeriFactu boxes are shown, unless the upper-cased
            ' company name contains "TICKETBAI".
            If Not UCase(NombreEmpresa).Contains("TICKETBAI") Then
                chkTicketBai.Visible = True
                chkVeriFactu.Visible = True
            End If

        End If
        ' Checked only when the stored value equals SI. With no row it is unchecked and a "no" row
        ' is inserted.
        drNuevo = _conexNet.ConsultaBD_DataTableReader(Constantes.Consulta.Select.TICKETBAI)
        If drNuevo.Read Then
            If drNuevo.Item(Constantes.Campos.VALOR) = Constantes.Varios.SI Then
                chkTicketBai.Checked = True
            Else
                chkTicketBai.Checked = False

            End If
        Else
            chkTicketBai.Checked = False
            _conexNet.GrabacionBD(Constantes.Inserciones.Insert.TICKETBAI_NO)

        End If
        drNuevo.Close()
        ' Same rule for VeriFactu, except that a missing row runs the VERIFACTU_NO statement from
        ' the Update constants.
        drNuevo = _conexNet.ConsultaBD_DataTableReader(Constantes.Consulta.Select.VERIFACTU)
        If drNuevo.Read Then
            If drNuevo.Item(Constantes.Campos.VALOR) = Constantes.Varios.SI Then
                chkVeriFactu.Checked = True
            Else
                chkVeriFactu.Checked = False

            End If
        Else
            chkVeriFactu.Checked = False
            _conexNet.GrabacionBD(Constantes.Inserciones.Update.VERIFACTU_NO)

        End If
        drNuevo.Close()

        ' Outside Spain the rectifying-invoice box is shown at the TicketBAI box's position and
        ' VeriFactu is hidden.
        If PAIScod_pais.ToLower = Constantes.Paises.PAIS_ESPAÑA Then
            chkFacturasRect.Visible = False
        Else
            chkFacturasRect.Visible = True
            chkFacturasRect.Location = chkTicketBai.Location
            chkVeriFactu.Visible = False
        End If


        CargarCheckFacturasRect()

        ' These snapshots are taken after every control has its final loaded value, so they
        ' reflect the stored settings.
        parametroFactRect = chkFacturasRect.Checked
        parametroTBAI = chkTicketBai.Checked
        parametroNumFac = txtNumFacInicial.Text
        parametroIncluidos = rd_incluidos.Checked
        parametroVeriFact = chkVeriFactu.Checked

        bdcerrada = False

    End Sub
    ''' <summary>
    ''' Starts unchecked and turns checked only when the stored value is exactly SI; no row, null,
    ''' empty or any other value leaves it unchecked.
    ''' </summary>
    Public Sub CargarCheckFacturasRect()
        chkFacturasRect.Checked = False

        Dim dr4 As DataTableReader = _conexNet.ConsultaBD_DataTableReader(Constantes.Antes.SAL_RECTIFICATIVA)
        If dr4.Read Then
            If Not IsDBNull(dr4.Item(Constantes.Campos.VALOR)) Then
                If dr4.Item(Constantes.Campos.VALOR).ToString.Length > 0 Then
                    If dr4.Item(Constantes.Campos.VALOR).ToString = Constantes.Varios.SI Then
                        chkFacturasRect.Checked = True
                    End If
                End If
            End If
        End If
        dr4.Close()
    End Sub
    ''' <summary>
    ''' Returns 0 when the query returns no row or the last number is null.
    ''' </summary>
    Function UltimoNumFactura() As Long
        UltimoNumFactura = 0

        Dim dr As DataTableReader = _conexNet.ConsultaBD_DataTableReader(Constantes.Consulta.Select.ULTIMO_NUM_FACTURA)

        If dr.Read Then
            UltimoNumFactura = IIf(IsDBNull(dr.Item(Constantes.Campos.ULTIMO_NUMERO)), Constantes.Varios.NUMERO_CERO, dr.Item(Constantes.Campos.ULTIMO_NUMERO))
        End If
    End Function

    ''' <summary>
    ''' Same 0 fallback as UltimoNumFactura, using the boleta query.
    ''' </summary>
    Function UltimoNumBoleta() As Long
        UltimoNumBoleta = 0


        Dim dr As DataTableReader = _conexNet.ConsultaBD_DataTableReader(Constantes.Consulta.Select.ULTIMO_NUM_BOLETA)

        If dr.Read Then
            UltimoNumBoleta = IIf(IsDBNull(dr.Item(Constantes.Campos.ULTIMO_NUMERO)), Constantes.Varios.NUMERO_CERO, dr.Item(Constantes.Campos.ULTIMO_NUMERO))
        End If
    End Function
    ''' <summary>
    ''' Shared by the name box, the price radio buttons and the paper-size checkboxes. Any key shows
    ''' Accept and Cancel and hides the test-data delete and Exit buttons.
    ''' </summary>
    Private Sub txt_nombre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_nombre.KeyPress, rd_noincluidos.KeyPress, rd_incluidos.KeyPress, Check_10.KeyPress, Check_A5.KeyPress, Check_A4.KeyPress
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        bt_eliminardatosprueba.Visible = False
        bt_salir.Visible = False


        ' Enter or Tab moves on to the tax ID box.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_nif.Focus()
            ' The focus colour is applied after colorcajatexto, so it is the last colour set on
            ' txt_nif.
            colorcajatexto()
            txt_nif.BackColor = _Cambiar_Color.ObtenerColor_Foco
        End If
    End Sub


    ''' <summary>
    ''' Cancel returns the form to its initial screen through PantallaInicial.
    ''' </summary>
    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        PantallaInicial()
    End Sub

    ''' <summary>
    ''' Accept saves the company data through GrabarDatosEmpresa.
    ''' </summary>
    Private Sub bt_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_aceptar.Click
        GrabarDatosEmpresa()
    End Sub

    ''' <summary>
    ''' Returns True boxed as Object.
    ''' </summary>
    Private Function DevolverVerdadero() As Object
        Return True
    End Function
End Class
