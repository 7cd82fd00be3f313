' Lets the user pick one of nine colour swatches and saves that choice. Each click handler stores
' the chosen number in numeroselecionado, writes it to the local database through
' _conexNet.Update_BD_Local, and then calls coloresfondo to refresh the screen. The update uses a
' filter built from two shared string fields. coloresfondo marks the chosen label red and the
' others black, copies its caption to lb_color_actual, and then reloads every swatch's background
' from the database, one query per swatch. Each background comes from comma-separated red, green,
' blue text parsed into a Color.
Imports UtilidadesNet
Imports A.c8bc10cb5d25b7161c1a6f181b2f5607a

Partial Public Class frmPrincipal
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Scratch holder for the most recent colour text read in coloresfondo; it is overwritten for
	''' every swatch and carries no meaning between calls.
	''' </summary>
	Private strdatos As String
	''' <summary>
	''' Current swatch number, 1 to 9, set by the click handlers before they call coloresfondo. Any
	''' other value, including the initial 0, leaves every label colour and lb_color_actual
	''' untouched, while the swatch backgrounds are still reloaded.
	''' </summary>
	Private numeroselecionado As Integer
	''' <summary>
	''' Every click handler reads this field and concatenates it, followed directly by
	''' strmodeloactualizarneumaticocam with no separator, into the filter that picks the record the
	''' update writes to. Both must hold their intended values before a swatch is clicked.
	''' </summary>
	Private strparametroactualizarneumatico As String
	Private strmodeloactualizarneumaticocam As String

	''' <summary>
	''' Refreshes the picker in two phases: first the label highlight for numeroselecionado, then
	''' all nine swatch backgrounds from the database. It is public, so it can repaint without
	''' changing the selection.
	''' </summary>
	Public Sub coloresfondo()
		' The nine blocks are independent Ifs, and each one sets all nine label colours, so
		' exactly one label ends up red when the number is in range. Adding a swatch means adding
		' a block and adding a line to every existing block.
		If numeroselecionado = 1 Then
			Lb_color1.ForeColor = Color.Red
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			' lb_color_actual receives the caption of the selected label, not its colour.
			lb_color_actual.Text = Lb_color1.Text
		End If
		If numeroselecionado = 2 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Red
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color2.Text
		End If
		If numeroselecionado = 3 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Red
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color3.Text
		End If
		If numeroselecionado = 4 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Red
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color4.Text
		End If
		If numeroselecionado = 5 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Red
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color5.Text
		End If
		If numeroselecionado = 6 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Red
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color6.Text
		End If
		If numeroselecionado = 7 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Red
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color7.Text
		End If
		If numeroselecionado = 8 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Red
			Lb_color9.ForeColor = Color.Black
			lb_color_actual.Text = Lb_color8.Text
		End If
		If numeroselecionado = 9 Then
			Lb_color1.ForeColor = Color.Black
			Lb_color2.ForeColor = Color.Black
			Lb_color4.ForeColor = Color.Black
			Lb_color5.ForeColor = Color.Black
			Lb_color3.ForeColor = Color.Black
			Lb_color6.ForeColor = Color.Black
			Lb_color7.ForeColor = Color.Black
			Lb_color8.ForeColor = Color.Black
			Lb_color9.ForeColor = Color.Red
			lb_color_actual.Text = Lb_color9.Text
		End If
		Dim idtabla As String
		Dim i As Integer
		Dim datos As DataTableReader
		' Each pass runs its own query, so one refresh makes nine round trips to the database.
		For i = 1 To 9
			' The identifier is fixed text with the swatch number appended as decimal digits; for
			' example, pass 4 appends "4".
			idtabla = c2116125bdef47f9f4bdc5304693b00c1(12601) & i
			datos = _conexNet.ConsultaBD_DataTableReader(idtabla)
			' Only the first row is used. When no row comes back, the swatch keeps whatever
			' BackColor it had before.
			If datos.Read Then
				If i = 1 Then
					' A DBNull column is read as "0,0,0", black. The column each
					' swatch reads is fixed by its branch, and swatches 1, 3 and 4 all read the
					' same column.
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680)))
					' The text needs at least three comma-separated parts. With "255,255",
					' separado(2) throws IndexOutOfRangeException. Any parts after the third are
					' ignored.
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					' The three strings are converted implicitly to integers for FromArgb; for
					' example, "200,30,15" gives red 200, green 30, blue 15. A part that is not
					' numeric, or a number outside 0 to 255, raises an exception here.
					txt_color1.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				' Swatches 2 and 8 read the same column, as do 5 and 7, and 6 and 9.
				If i = 2 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12705))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12705)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color2.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 3 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color3.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 4 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12680)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color4.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 5 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12726))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12726)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color5.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 6 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12753))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12753)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color6.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 7 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12726))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12726)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color7.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 8 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12705))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12705)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color8.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
				If i = 9 Then
					strdatos = IIf(IsDBNull(datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12753))), "0,0,0", datos.Item(c2116125bdef47f9f4bdc5304693b00c1(12753)))
					Dim separado As String() = strdatos.Split(","c)
					Dim Rojo As String = separado(0)
					Dim Verde As String = separado(1)
					Dim Azul As String = separado(2)
					txt_color9.BackColor = Color.FromArgb(Rojo, Verde, Azul)
				End If
			End If
			' The reader is closed on every pass, whether or not a row was read, before the next
			' query opens a new one.
			datos.Close()
		Next

	End Sub

	''' <summary>
	''' Every handler follows the same three steps: store the number, save it, then repaint. The
	''' write is issued before coloresfondo runs, so the screen is redrawn only after the new
	''' selection has been sent to the database.
	''' </summary>
	Private Sub txt_color1_Click(sender As Object, e As EventArgs) Handles txt_color1.Click
		numeroselecionado = 1
		' The selected number is embedded as text between two fixed fragments; for example, swatch
		' 1 gives the first fragment, then "1", then the second fragment.
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		' The two shared string fields are joined with no separator and wrapped in fixed
		' fragments. If either field is Nothing, the & operator treats it as empty text.
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		' The update goes to the target named by the first argument. Every handler passes the
		' remaining empty strings, False flags and -1L in exactly the same way.
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		' Runs only after the update call returns, so an exception thrown during the write skips
		' the repaint.
		coloresfondo()
	End Sub

	''' <summary>
	''' Wired to both the swatch box and its label, so clicking either one selects swatch 3.
	''' </summary>
	Private Sub txt_color3_Click(sender As Object, e As EventArgs) Handles txt_color3.Click, Lb_color3.Click
		numeroselecionado = 3
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	''' <summary>
	''' Same steps as txt_color1_Click, with number 2; here only the label's click event is handled.
	''' </summary>
	Private Sub Lb_color2_Click(sender As Object, e As EventArgs) Handles Lb_color2.Click
		numeroselecionado = 2
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	Private Sub Lb_color4_Click(sender As Object, e As EventArgs) Handles Lb_color4.Click, txt_color4.Click
		numeroselecionado = 4
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	''' <summary>
	''' Like swatches 4 and 6 to 9, both the box and the label fire this handler.
	''' </summary>
	Private Sub Lb_color5_Click(sender As Object, e As EventArgs) Handles txt_color5.Click, Lb_color5.Click
		numeroselecionado = 5
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	Private Sub Lb_color6_Click(sender As Object, e As EventArgs) Handles Lb_color6.Click, txt_color6.Click
		numeroselecionado = 6
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	Private Sub Lb_color7_Click(sender As Object, e As EventArgs) Handles Lb_color7.Click, txt_color7.Click
		numeroselecionado = 7
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	Private Sub Lb_color8_Click(sender As Object, e As EventArgs) Handles Lb_color8.Click, txt_color8.Click
		numeroselecionado = 8
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

	''' <summary>
	''' None of the handlers changes strparametroactualizarneumatico or
	''' strmodeloactualizarneumaticocam, so repeated clicks keep writing through the same filter
	''' until other code changes those fields.
	''' </summary>
	Private Sub Lb_color9_Click(sender As Object, e As EventArgs) Handles Lb_color9.Click, txt_color9.Click
		numeroselecionado = 9
		Dim Parametros = c2116125bdef47f9f4bdc5304693b00c1(12776) & numeroselecionado & c2116125bdef47f9f4bdc5304693b00c1(9387)
		Dim filtro = c2116125bdef47f9f4bdc5304693b00c1(12795) & strparametroactualizarneumatico & strmodeloactualizarneumaticocam & c2116125bdef47f9f4bdc5304693b00c1(8194)
		_conexNet.Update_BD_Local(c2116125bdef47f9f4bdc5304693b00c1(12826), Parametros, "", False, filtro, False, "", "", "", -1L)
		coloresfondo()
	End Sub

End Class
