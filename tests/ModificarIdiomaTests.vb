' The jobs of frm_ModificarIdioma, each run through Instance on a copy of the seeded database, as a
' caller opens the window, with the user's clicks and keys raised on its controls.
Imports System.Reflection

<TestFixture>
Public Class ModificarIdiomaTests
    ''' <summary>
    ''' Declared as Object and used late-bound, because the OleDbConnection is created from the type
    ''' of that name found in the program's own assembly.
    ''' </summary>
    Private conexion As Object
    Private copia As String
    Private formulario As CambioIdiomas.frm_ModificarIdioma

    <SetUp>
    Public Sub AbrirCopia()
        ' Each test works on a fresh temporary copy of the built database, so saves made in one
        ' test never reach the next. The path climbs from the test output folder to the program's
        ' output.
        copia = IO.Path.GetTempFileName()
        IO.File.Copy(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../src/bin/Debug/net48/CambioIdiomas.mdb"), copia, True)
        conexion = Activator.CreateInstance(GetType(Utilidades.ConexionBD).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & copia)
        conexion.Open()
        ' Every test starts with the English window open, and the grid and caption expectations
        ' below rely on that.
        formulario = AbrirVentana("EN")
    End Sub

    <TearDown>
    Public Sub Cerrar()
        ' Tests that press Salir leave the window disposed, so it is only closed while it is still
        ' open.
        If Not formulario.IsDisposed Then formulario.Close()
        ' Closed before the copy is deleted, so the file is no longer held open.
        conexion.Close()
        IO.File.Delete(copia)
    End Sub

    Private Function AbrirVentana(idioma As String) As CambioIdiomas.frm_ModificarIdioma
        ' Opened the way a caller opens it. Only the language changes between calls.
        Dim ventana As CambioIdiomas.frm_ModificarIdioma = CambioIdiomas.frm_ModificarIdioma.Instance(conexion, "C", "01", New Utilidades.Redimensionar(conexion, "C", "01"), idioma)
        ventana.Show()
        ' Pumps pending window messages, so work posted while the window was showing has finished
        ' before the test reads its controls.
        Application.DoEvents()
        Return ventana
    End Function

    Private Function Control(Of T As Control)(nombre As String) As T
        ' Searches the whole control tree by name and takes the first match. A name that isn't
        ' found throws here.
        Return CType(formulario.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Raises one of a control's events through its protected On method, as a user's action does.
    ''' </summary>
    Private Sub Lanzar(control As Control, metodo As String, argumentos As EventArgs)
        ' With NonPublic and Instance, GetMethod also finds a protected On method inherited from a
        ' base class. The control's own overrides and handlers then run, just as they do for a
        ' real action.
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {argumentos})
    End Sub

    Private Sub PulsarFila(grid As String, fila As Integer)
        ' Column 1 is the caption column, the same one Captions reads.
        Lanzar(Control(Of DataGridView)(grid), "OnCellClick", New DataGridViewCellEventArgs(1, fila))
    End Sub

    Private Function Captions(grid As String) As String
        Dim lista As New List(Of String)
        For Each fila As DataGridViewRow In Control(Of DataGridView)(grid).Rows
            lista.Add(fila.Cells(1).Value.ToString)
        Next
        ' Joining with commas lets a grid's order and contents be compared as one string, for
        ' example Buscar,Guardar,Idioma,Traducción.
        Return String.Join(",", lista)
    End Function

    Private Function FilaSeleccionada(grid As String) As String
        Return Control(Of DataGridView)(grid).SelectedRows(0).Cells(1).Value.ToString
    End Function

    Private Function Exportado() As String()
        ' The export goes to the program's folder, not the copy's, with one Caption£Traduccion
        ' line per text.
        Return IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "MensajesTraducidos_EN.txt"))
    End Function

    <Test>
    Public Sub CargaLosGridsYTraduceLaVentanaSalvoEnEspañol()
        ' The seeded database holds eight captions, four of them without an EN translation. Each
        ' grid lists its rows in caption order.
        Assert.AreEqual("Aceptar,Ayuda,Buscar,Cancelar,Guardar,Idioma,Salir,Traducción", Captions("grid_Traducciones"))
        Assert.AreEqual("Buscar,Guardar,Idioma,Traducción", Captions("grid_SinTraducir"))
        Dim numero As Label = Control(Of Label)("lblNumSinTraducir")
        Assert.AreEqual("4", numero.Text)
        ' The count label and Label10 are expected to touch edge to edge.
        Assert.AreEqual(numero.Right, Control(Of Label)("Label10").Left)
        Assert.IsTrue(Control(Of Panel)("Frame4").Visible)
        StringAssert.EndsWith("-EN", Control(Of Label)("lblTitulo").Text)
        ' Under EN, Salir's caption is translated to Exit, while ES opens with the captions
        ' unchanged.
        Assert.AreEqual("Exit", Control(Of Button)("cmd_Salir").Text)

        formulario.Close()
        formulario = AbrirVentana("ES")
        Assert.AreEqual("Salir", Control(Of Button)("cmd_Salir").Text)
    End Sub

    <Test>
    Public Sub PulsarUnaFilaDeCualquierGridAbreElPanelDeEdicion()
        PulsarFila("grid_Traducciones", 0)
        Assert.IsTrue(Control(Of Panel)("frModificacion").Visible)
        Assert.IsTrue(Control(Of Panel)("fm_boton").Visible)
        Assert.AreEqual("Aceptar", Control(Of TextBox)("txtOriginal").Text)
        Assert.AreEqual("Accept", Control(Of TextBox)("txtTraducido").Text)

        PulsarFila("grid_SinTraducir", 0)
        Assert.AreEqual("Buscar", Control(Of TextBox)("txtOriginal").Text)
        ' A row without a translation empties the box that the earlier row had filled.
        Assert.AreEqual("", Control(Of TextBox)("txtTraducido").Text)
    End Sub

    <Test>
    Public Sub AceptarGuardaLaTraduccionExportaRecargaYSeleccionaElTexto()
        PulsarFila("grid_SinTraducir", 0)
        ' The quote must come through both the save and the export line unchanged.
        Control(Of TextBox)("txtTraducido").Text = "Search 'all'"
        Control(Of Button)("cmdAceptar").PerformClick()

        Assert.IsFalse(Control(Of Panel)("frModificacion").Visible)
        Assert.AreEqual("Guardar,Idioma,Traducción", Captions("grid_SinTraducir"))
        Assert.AreEqual("3", Control(Of Label)("lblNumSinTraducir").Text)
        ' After saving, the saved text is selected in the translated grid, with the new
        ' translation in column 2.
        Assert.AreEqual("Buscar", FilaSeleccionada("grid_Traducciones"))
        Assert.AreEqual("Search 'all'", Control(Of DataGridView)("grid_Traducciones").SelectedRows(0).Cells(2).Value)
        CollectionAssert.Contains(Exportado(), "Buscar£Search 'all'")
    End Sub

    <Test>
    Public Sub IntroGuardaYUnaTraduccionVaciaVuelveASinTraducir()
        PulsarFila("grid_Traducciones", 0)
        Dim traducido As TextBox = Control(Of TextBox)("txtTraducido")
        traducido.Text = ""
        ' Enter is sent as character 13 and saves just as Aceptar does.
        Lanzar(traducido, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))

        Assert.IsFalse(Control(Of Panel)("frModificacion").Visible)
        ' Emptying a translation moves Aceptar back to the untranslated grid, so the count goes
        ' from 4 to 5. The export keeps the caption with nothing after the separator.
        Assert.AreEqual("Aceptar,Buscar,Guardar,Idioma,Traducción", Captions("grid_SinTraducir"))
        Assert.AreEqual("5", Control(Of Label)("lblNumSinTraducir").Text)
        Assert.AreEqual("Aceptar", FilaSeleccionada("grid_SinTraducir"))
        CollectionAssert.Contains(Exportado(), "Aceptar£")
    End Sub

    <Test>
    Public Sub CancelarOcultaElPanelSinGuardar()
        PulsarFila("grid_SinTraducir", 0)
        Control(Of TextBox)("txtTraducido").Text = "Search"
        Control(Of Button)("cmdCancelar").PerformClick()

        Assert.IsFalse(Control(Of Panel)("frModificacion").Visible)
        Assert.IsFalse(Control(Of Panel)("fm_boton").Visible)
        formulario.Close()
        formulario = AbrirVentana("EN")
        ' Reopening still shows 4, so nothing was written.
        Assert.AreEqual("4", Control(Of Label)("lblNumSinTraducir").Text)
    End Sub

    <Test>
    Public Sub BuscarFiltraLosSinTraducirPorElPrincipioDelTexto()
        Dim buscar As TextBox = Control(Of TextBox)("ct_buscar_n")
        buscar.Text = "Gu"
        ' Filtering works by prefix, so Gu matches only Guardar. A quote gives no rows rather than
        ' an error, and clearing the box brings back all four.
        Assert.AreEqual("Guardar", Captions("grid_SinTraducir"))
        buscar.Text = "Gu'a"
        Assert.AreEqual("", Captions("grid_SinTraducir"))
        buscar.Text = ""
        Assert.AreEqual("Buscar,Guardar,Idioma,Traducción", Captions("grid_SinTraducir"))
    End Sub

    <Test>
    Public Sub LaBanderaAbreLaConfiguracionRegional()
        ' The flag's window is not returned, so the test looks for it among the open forms.
        Lanzar(Control(Of PictureBox)("Bandera"), "OnClick", EventArgs.Empty)
        Dim regional As Form = Nothing
        For Each abierto As Form In Application.OpenForms
            If TypeOf abierto Is ConfRegional.frm_Principal Then regional = abierto
        Next
        Assert.IsNotNull(regional)
        regional.Close()
    End Sub

    <Test>
    Public Sub ElZoomReduceLaVentanaYCambiaLosColores()
        Dim ancho As Integer = formulario.Width, anchoGrid As Integer = Control(Of DataGridView)("grid_Traducciones").Width
        Control(Of Button)("fr_Zoom1").PerformClick()
        ' The size falls by the factor 0.9, so 1000 wide becomes 900. The grid is allowed one
        ' pixel off, since each control is rounded separately.
        Assert.AreEqual(CInt(ancho * 0.9), formulario.Width)
        Assert.AreEqual(CInt(anchoGrid * 0.9), Control(Of DataGridView)("grid_Traducciones").Width, 1)

        Dim fondo As Drawing.Color = Control(Of Panel)("frHijo").BackColor
        Control(Of Button)("fr_Zoom2").PerformClick()
        ' Zoom2 moves to the next colour scheme, which changes frHijo's background.
        Assert.AreNotEqual(fondo, Control(Of Panel)("frHijo").BackColor)
    End Sub

    <Test>
    Public Sub RedimensionarEscalaLosControles()
        Dim grid As DataGridView = Control(Of DataGridView)("grid_Traducciones")
        Dim anchoGrid As Integer = grid.Width
        ' The width change is wrapped in begin and end events, as a user's drag is. Halving the
        ' window should halve the grid within 2 pixels.
        Lanzar(formulario, "OnResizeBegin", EventArgs.Empty)
        formulario.Width \= 2
        Lanzar(formulario, "OnResizeEnd", EventArgs.Empty)
        Assert.AreEqual(anchoGrid / 2, grid.Width, 2)
    End Sub

    <Test>
    Public Sub SalirCierraLaVentanaYOtraInstanciaCreaUnaNueva()
        ' While the window is open, Instance returns that same window, even when given a Nothing
        ' sizer.
        Assert.AreSame(formulario, CambioIdiomas.frm_ModificarIdioma.Instance(conexion, "C", "01", Nothing, "EN"))
        Dim anterior As CambioIdiomas.frm_ModificarIdioma = formulario
        Control(Of Button)("cmd_Salir").PerformClick()
        Assert.IsTrue(anterior.IsDisposed)
        formulario = AbrirVentana("EN")
        ' Once Salir has disposed the window, Instance builds a new one.
        Assert.AreNotSame(anterior, formulario)
    End Sub
End Class
