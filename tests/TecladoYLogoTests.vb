Imports System.Drawing.Imaging
Imports System.IO

''' <summary>Escritura, teclado en pantalla, logotipo y colores de empresa.</summary>
Public Class TecladoYLogoTests
    Inherits PruebaPantalla

    <Fact>
    Public Sub Intro_PasaALaCajaSiguienteConSuColorYMuestraAceptar()
        Dim pantalla = AbrirPantalla()
        ' The order in which Enter moves the focus. The last entry wraps back to txt_nombre, to
        ' check that Enter on the invoice number box returns to the first box.
        Dim orden = {"txt_nombre", "txt_nif", "txt_direccion", "txt_poblacion", "txt_provincia", "txt_pais", "txt_cp",
                     "txt_telefono", "txt_mail", "txt_web", "txtNumFacInicial", "txt_nombre"}
        ' The expected colour comes from ColorearNet itself, so the test holds whatever focus
        ' colour it returns.
        Dim foco = New UtilidadesNet.ColorearNet().ObtenerColor_Foco
        For i = 0 To orden.Length - 2
            Dim caja = Buscar(Of TextBox)(pantalla, orden(i))
            caja.Focus()
            ' ChrW(13) is Enter. OnKeyPress is invoked through reflection, and DoEvents lets the
            ' focus change be processed before Focused is read.
            Disparar(caja, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Application.DoEvents()
            Dim siguiente = Buscar(Of TextBox)(pantalla, orden(i + 1))
            Assert.True(siguiente.Focused, orden(i + 1))
            Assert.Equal(foco, siguiente.BackColor)
            Assert.NotEqual(foco, caja.BackColor)
        Next
        ' Moving through the boxes with Enter counts as editing: ACEPTAR is shown, and Salir and
        ' the delete-data button are hidden.
        Assert.True(Buscar(Of Button)(pantalla, "bt_aceptar").Visible)
        Assert.False(Buscar(Of Button)(pantalla, "bt_salir").Visible)
        Assert.False(Buscar(Of Button)(pantalla, "bt_eliminardatosprueba").Visible)
    End Sub

    <Fact>
    Public Sub TecladoEnPantalla_EscribeEnLaUltimaCajaConFocoYBorra()
        Dim pantalla = AbrirPantalla()
        Dim nif = Buscar(Of TextBox)(pantalla, "txt_nif")
        nif.Focus()
        Application.DoEvents()
        ' PerformClick does not move the focus, so these key buttons write into txt_nif, the last
        ' box that was focused.
        For Each tecla In {"Button29", "bt_0", "Button13", "bt_8", "bt_ce"}
            Buscar(Of Button)(pantalla, tecla).PerformClick()
        Next

        Assert.Equal("W0 ", nif.Text)
        Assert.True(Buscar(Of Button)(pantalla, "bt_aceptar").Visible)
    End Sub

    ''' <summary>
    ''' A blank square bitmap is used because a BMP's size grows with its side. Even at 24 bits per
    ''' pixel, 200×200 is 120,000 bytes, above 75,000, while 20×20 is at most 1,600 bytes.
    ''' </summary>
    Private Shared Function CrearImagen(ByVal lado As Integer) As String
        Dim ruta = Path.Combine(Path.GetTempPath(), "logo" & Guid.NewGuid().ToString("N") & ".bmp")
        Using imagen As New Bitmap(lado, lado)
            imagen.Save(ruta, ImageFormat.Bmp)
        End Using
        Return ruta
    End Function

    ''' <summary>Pulsa en el logotipo y elige el fichero en el diálogo; cierra los avisos.</summary>
    Private Shared Function ElegirLogo(ByVal foto As PictureBox, ByVal ruta As String) As List(Of Form)
        ' The file dialog is answered by typing the path into its editable combo box and clicking
        ' Open. Any other dialog has no Open button, so Pulsar closes it.
        Return Responder(Sub() Disparar(foto, "OnClick", EventArgs.Empty),
                         Sub(f)
                             For Each nombre In Todos(Of ComboBox)(f).Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                 nombre.Text = ruta
                             Next
                             Pulsar(f, "Open")
                         End Sub)
    End Function

    <Fact>
    Public Sub Logo_DeMasDe75000BytesSeRechazaYElOtroSeGuardaAlAceptar()
        Dim pantalla = AbrirPantalla()
        Dim foto = Buscar(Of PictureBox)(pantalla, "pic_foto")
        Dim grande = CrearImagen(200)
        ' The large file gives two dialogs, the file picker and then the rejection message, and
        ' the PictureBox Tag does not take its path.
        Assert.Equal(2, ElegirLogo(foto, grande).Count)
        Assert.NotEqual(grande, foto.Tag)

        Dim pequeño = CrearImagen(20)
        ' The small file gives only the picker, and Tag then holds the chosen path.
        Assert.Single(ElegirLogo(foto, pequeño))
        Assert.Equal(pequeño, foto.Tag)
        Aceptar(pantalla)

        ' Only the file name is stored in the database. The file itself is copied into the
        ' Imagenes folder that the base class creates.
        Dim nombre = Path.GetFileName(pequeño)
        Assert.Equal(nombre, Leer("SELECT Logo FROM DatosEmpresaFacturacion"))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Imagenes", nombre)))

        ' A later save that does not touch the logo must keep the stored file name.
        pantalla = Reabrir(pantalla)
        Escribir(pantalla, "txt_nombre", "Otro nombre")
        Aceptar(pantalla)
        Assert.Equal(nombre, Leer("SELECT Logo FROM DatosEmpresaFacturacion"))
    End Sub

    <Fact>
    Public Sub QuitarLogo_BorraElLogoGrabadoSinAceptar()
        Ejecutar("UPDATE DatosEmpresaFacturacion SET Logo = 'logo.jpg'")
        Dim pantalla = AbrirPantalla()
        ' Quitar logo clears the picture and empties the stored Logo at once, with no ACEPTAR.
        Buscar(Of Button)(pantalla, "btnQuitarLogo").PerformClick()

        Assert.Null(Buscar(Of PictureBox)(pantalla, "pic_foto").Image)
        Assert.Equal("", Leer("SELECT Logo FROM DatosEmpresaFacturacion"))
    End Sub

    <Fact>
    Public Sub ColorEmpresa_ElNombreYLaMuestraMarcanSuEtiqueta()
        Dim pantalla = AbrirPantalla()
        Dim actual = Buscar(Of Label)(pantalla, "lb_color_actual")
        ' Each pair gives the control to click and the label that must then be marked. Clicking
        ' the colour's name box txt_color9 marks Lb_color9 just like clicking the swatch.
        For Each par In {({"Lb_color9", "Lb_color9"}), ({"txt_color9", "Lb_color9"}), ({"Lb_color3", "Lb_color3"})}
            Disparar(Buscar(Of Control)(pantalla, par(0)), "OnClick", EventArgs.Empty)
            Dim etiqueta = Buscar(Of Label)(pantalla, par(1))
            Assert.Equal(Color.Red, etiqueta.ForeColor)
            Assert.Equal(etiqueta.Text, actual.Text)
        Next
        ' After Lb_color3 is picked, Lb_color9 returns to black, so only one label is marked at a
        ' time.
        Assert.Equal(Color.Black, Buscar(Of Label)(pantalla, "Lb_color9").ForeColor)
    End Sub
End Class
