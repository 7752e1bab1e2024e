' Edits the translations of one language held in an OLE DB database. MensajesTraducidos and
' MensajesSinTraducir each fill a grid, and clicking a row in either grid opens an edit panel with
' the caption and its current translation. Accepting writes the translation back, rewrites the
' export text file, reloads both grids and reselects the caption. The constructor stores the
' connection, builds the helpers and lays out, colours and translates the form, and Load then
' fills the grids. Only one instance lives at a time, through Instance, and typing in the search
' box narrows the untranslated rows by caption prefix.
Imports System.Data
Imports System.Data.OleDb
Imports Utilidades
Imports System.Reflection
Imports System.IO

''' <summary>
''' Single window whose grids, edit panel and search box all work on the two DataSets loaded from
''' conexionGlobal.
''' </summary>
Public Class frm_ModificarIdioma
    ''' <summary>
    ''' Connection received from the caller; the adapters, colouring, form translation and database
    ''' name all use it.
    ''' </summary>
    Private conexionGlobal As OleDbConnection
    Private conexionInformesG As OleDbConnection
    ''' <summary>
    ''' Width and height last accepted by the resize logic; the resize handlers put the form back to
    ''' them before scaling from old to new size.
    ''' </summary>
    Private _Alto As Double
    Private _Ancho As Double
    Private _nombre_form As String
    Private _proc As String
    ''' <summary>
    ''' Created with a key of assembly name plus ".-" plus the type name; it supplies form colours
    ''' and the focus and text box colours.
    ''' </summary>
    Private clase_color As Utilidades.Colorear
    Private _disco As String
    ''' <summary>
    ''' Supplies the provider prefix used by AbroConexionInformes.
    ''' </summary>
    Private _entorno_NTES As VariablesIniciales = New VariablesIniciales
    Private nombreBase As String
    ''' <summary>
    ''' Language code; it is appended to the title, names the export file, and "ES" skips form
    ''' translation.
    ''' </summary>
    Private _idiomaTrad As String
    Private clases_idiomas As Utilidades.Idiomas

    Dim redimensionar As Utilidades.Redimensionar
    ''' <summary>
    ''' The one open window; exit and FormClosing set it to Nothing so that the next Instance call
    ''' builds a new form.
    ''' </summary>
    Private Shared instancia As frm_ModificarIdioma

    ''' <summary>
    ''' On every call after the first, the arguments are ignored and the existing window is only
    ''' activated.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String) As frm_ModificarIdioma
        Get
            If instancia Is Nothing Then
                instancia = New frm_ModificarIdioma(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                instancia.Activate()
            End If
            Return instancia
        End Get
    End Property

    ''' <summary>
    ''' Built in the constructor and built again in Load from the same connection.
    ''' </summary>
    Private conexionBase As ConexionBD
    ''' <summary>
    ''' Non-zero And results convert to True, so ModoPTES = &amp;H20 gives True here, while ModoPTES
    ''' = &amp;H4 gives False here but True for the &amp;HA4 mask below.
    ''' </summary>
    Private blnCar_Ant As Boolean = ModoPTES And &HA0 'Vble. Booleana para analizar si es UNIDADES o BUSCADOR de noticias, para evitar error del abrConexion
    Private blnCom_Ant As Boolean = ModoPTES And &HA4
    ''' <summary>
    ''' Replaced on every reload; its "Datos" table feeds grid_Traducciones and is searched to
    ''' reselect a caption after a save.
    ''' </summary>
    Dim dsTraducciones As DataSet
    Dim dsSinTraducir As DataSet
    ''' <summary>
    ''' Wraps the untranslated table so that Filtrar_DataGridView can filter it; created first so it
    ''' exists before any load runs.
    ''' </summary>
    Private binding_SinTraducir As BindingSource


    ''' <summary>
    ''' Order matters: conexionBase must exist before obtenerNombreBD reads its connection string,
    ''' and clase_color and redimensionar before lanzarPrincipal uses them.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String)

        Me.binding_SinTraducir = New BindingSource

        conexionGlobal = conexion
        conexionBase = New ConexionBD(conexionGlobal)
        _disco = disco
        _proc = proc
        clase_color = New Utilidades.Colorear(conexionGlobal, _disco, _proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + ".-" + Me.GetType.ToString)
        redimensionar = tamaño

        _idiomaTrad = idiomaTrad
        'Para el nombre de la caja MSG
        _nombre_form = _disco + _proc

        nombreBase = obtenerNombreBD()

        lanzarPrincipal()

    End Sub

    ''' <summary>
    ''' Builds the controls, then scales the form from its design size to the dimensions
    ''' redimensionar reports, and records the result as the resize baseline.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()

        clase_color.ColorearFormulario(Me)

        redimensionar.ObtenerDimensiones(_Ancho, _Alto)
        redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, _Ancho, _Alto, True)
        _Ancho = Me.Width
        _Alto = Me.Height

        CargarIdiomas()
    End Sub

    ''' <summary>
    ''' Points at InformesUnidades.mdb beside the executable; the connection is only created here,
    ''' not opened.
    ''' </summary>
    Public Sub AbroConexionInformes()
        Dim rutaInformes As String = "Provider=" & _entorno_NTES.Provider_BBDD & Application.StartupPath & "\InformesUnidades.mdb"
        conexionInformesG = New System.Data.OleDb.OleDbConnection(rutaInformes)
    End Sub

    ''' <summary>
    ''' Takes the data source file name up to its first dot, so "C:\datos\Unidades.mdb" gives
    ''' "UNIDADES". A connection string containing "premium" or "mobile", in any case, uses the
    ''' Database property instead.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombreBas As String = ""
        nombreBas = Split(System.IO.Path.GetFileName(conexionGlobal.DataSource), ".")(0)
        If LCase(conexionBase._conexion.ConnectionString).Contains("premium") = True Or LCase(conexionBase._conexion.ConnectionString).Contains("mobile") = True Then
            nombreBas = conexionGlobal.Database
        End If
        Return UCase(nombreBas)
    End Function

    ''' <summary>
    ''' Captures the size before the user drags, for ResizeEnd to scale from.
    ''' </summary>
    Private Sub frm_ModificarIdioma_ResizeBegin(sender As Object, e As System.EventArgs) Handles MyBase.ResizeBegin
        _Ancho = Me.Width
        _Alto = Me.Height
    End Sub

    ''' <summary>
    ''' Reads the dragged size, puts the form back to the old size, and lets CambiarTamaño scale
    ''' from old to new, passing whether bit &amp;H400 of ModoPTES is set.
    ''' </summary>
    Private Sub frm_ModificarIdioma_ResizeEnd(sender As Object, e As System.EventArgs) Handles MyBase.ResizeEnd
        Dim dAncho_ANT As Double = Me.Width, dAlto_ANT As Double = Me.Height
        Me.Width = _Ancho : Me.Height = _Alto
        redimensionar.CambiarTamaño(Me, _Ancho, _Alto, dAncho_ANT, dAlto_ANT, (ModoPTES And &H400) <> 0)
        _Ancho = Me.Width : _Alto = Me.Height
    End Sub

    ''' <summary>
    ''' Only maximizing is handled here, with the same restore-then-scale steps and bit &amp;H1000;
    ''' drag resizes are left to ResizeEnd.
    ''' </summary>
    Private Sub frm_ModificarIdioma_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Dim dAncho_ANT As Double, dAlto_ANT As Double
        If Me.WindowState = FormWindowState.Maximized Then
            dAncho_ANT = Me.Width
            dAlto_ANT = Me.Height
            Me.Width = _Ancho : Me.Height = _Alto
            redimensionar.CambiarTamaño(Me, _Ancho, _Alto, dAncho_ANT, dAlto_ANT, (ModoPTES And &H1000) <> 0)
            _Ancho = Me.Width : _Alto = Me.Height
        End If
    End Sub

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        redimensionar.ReducirResolucion(Me)
    End Sub

    ''' <summary>
    ''' Each zoom button and the flag show their hint label while the pointer moves over them and
    ''' hide it on leave.
    ''' </summary>
    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub

    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub

    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub fr_Zoom4_Click(sender As Object, e As EventArgs) Handles fr_Zoom4.Click

    End Sub

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    ''' <summary>
    ''' Moves to the next colour index and repaints the whole form with it.
    ''' </summary>
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        clase_color.AumentarIndicecol()
        clase_color.ColorearFormulario(Me)
    End Sub

    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click

    End Sub

    ''' <summary>
    ''' Translates the form's own texts from the database for any language except "ES".
    ''' </summary>
    Private Sub CargarIdiomas()

        If _idiomaTrad <> "ES" Then
            clases_idiomas = New Utilidades.Idiomas
            clases_idiomas.TraducirFormulario(conexionGlobal, Me)
        End If

    End Sub

    ''' <summary>
    ''' Disables itself, so each enabling runs this once, and sets Frame4's height from the list box
    ''' position.
    ''' </summary>
    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 40
    End Sub

    Private Sub cmd_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Salir.Click
        instancia = Nothing
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs after the constructor has laid out the form, so the grids are filled into controls that
    ''' already exist.
    ''' </summary>
    Private Sub frm_ModificarIdioma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        conexionBase = New ConexionBD(conexionGlobal)
        PantallaInicial()

    End Sub

    Sub PantallaInicial()
        ' The suffix becomes part of the help file name; a title "Idiomas/frm_Editar" with "EN"
        ' yields "idiomaseditar-en.pdf".
        lblTitulo.Text = lblTitulo.Text + "-" + Me._idiomaTrad
        CargarGridTraducido()
        CargarGridSinTraducir()
        LanguageSwitching.DatabaseModule.ShowPanelForText(nombreBase, Frame4)

    End Sub

    ''' <summary>
    ''' A new DataSet on every call, filled into table "Datos"; the grid columns bind by the
    ''' DataPropertyName values Identificador, Caption and Traduccion.
    ''' </summary>
    Private Sub CargarGridTraducido()
        Dim sstrSql As String
        sstrSql = "SELECT * FROM [MensajesTraducidos] ORDER BY Caption"
        dsTraducciones = New DataSet

        Dim doa As New OleDb.OleDbDataAdapter(sstrSql, conexionGlobal)

        dsTraducciones.Reset()

        doa.Fill(dsTraducciones, "Datos")
        grid_Traducciones.DataSource = dsTraducciones.Tables("Datos")
        grid_Traducciones.ClearSelection()

    End Sub

    ''' <summary>
    ''' Binds the same table to both the grid and binding_SinTraducir, and counts grid rows for the
    ''' label; adding rows is disabled, so no placeholder row is counted.
    ''' </summary>
    Private Sub CargarGridSinTraducir()
        Dim sstrSql As String
        sstrSql = "SELECT * FROM [MensajesSinTraducir] ORDER BY Caption"
        dsSinTraducir = New DataSet

        Dim doa As New OleDb.OleDbDataAdapter(sstrSql, conexionGlobal)

        dsSinTraducir.Reset()

        doa.Fill(dsSinTraducir, "Datos")
        grid_SinTraducir.DataSource = dsSinTraducir.Tables("Datos")
        binding_SinTraducir.DataSource = dsSinTraducir.Tables("Datos")

        grid_SinTraducir.ClearSelection()
        lblNumSinTraducir.Text = grid_SinTraducir.Rows.Count

        ' Keeps Label10 just to the right of the count, whatever the count's width.
        Label10.Left = lblNumSinTraducir.Left + lblNumSinTraducir.Width

    End Sub

    ''' <summary>
    ''' Nothing happens when no matching PDF exists.
    ''' </summary>
    Private Sub cmd_Ayuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Ayuda.Click
        If IO.File.Exists(Application.StartupPath + "\..\ayudas\" + LCase(Replace(lblTitulo.Text, "/frm_", "", , , CompareMethod.Text)) + ".pdf") Then Process.Start(Application.StartupPath + "\..\ayudas\" + LCase(Replace(lblTitulo.Text, "/frm_", "", , , CompareMethod.Text)) + ".pdf")

    End Sub

    ''' <summary>
    ''' Opens a new, non-modal regional settings window on each click.
    ''' </summary>
    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        Dim ventana_regional As ConfRegional.frm_Principal
        ventana_regional = New ConfRegional.frm_Principal(conexionGlobal, _disco, _proc, redimensionar, _idiomaTrad)
        ventana_regional.Show()
    End Sub

    ''' <summary>
    ''' Hides the panels without saving; the text boxes keep their values until the next row click.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        fm_boton.Visible = False
        frModificacion.Visible = False
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        guardarTraduccion()
        fm_boton.Visible = False
        frModificacion.Visible = False
    End Sub

    ''' <summary>
    ''' Updates every row whose Caption, cast to VARCHAR, equals the original, with quotes doubled.
    ''' The grids must be reloaded before the search, which reads the fresh tables. A non-empty
    ''' translation is looked for in the translated grid, and an empty one in the untranslated grid.
    ''' </summary>
    Public Sub guardarTraduccion()

        conexionBase.Update_BD_Local("MensajesTraducidos", "Traduccion='" & txtTraducido.Text.Replace("'", "''") & "'", "", False, "CAST(Caption AS VARCHAR)='" & txtOriginal.Text.Replace("'", "''") & "'", True)
        ExportarMaestroMensajesTraduccion()
        CargarGridTraducido()
        CargarGridSinTraducir()

        If txtTraducido.Text.Length > 0 Then
            Búsqueda_NoTraducidoPasaTraducido(txtOriginal.Text)
        Else
            Búsqueda_TraducidoPasaNoTraducido(txtOriginal.Text)

        End If
    End Sub

    ''' <summary>
    ''' Uses the row's table index as its grid index, which holds while the grid keeps the table's
    ''' ORDER BY Caption order; an empty or unmatched caption leaves nothing selected.
    ''' </summary>
    Private Sub Búsqueda_NoTraducidoPasaTraducido(ByVal Cadena As String)
        grid_Traducciones.ClearSelection()
        Dim IndexSel As Long = -1

        If Cadena <> String.Empty Then

            If dsTraducciones.Tables("Datos").Rows.Count > 0 Then
                If dsTraducciones.Tables("Datos").Select("Caption='" & Cadena.Replace("'", "''") & "'").Length > 0 Then
                    IndexSel = dsTraducciones.Tables("Datos").Rows.IndexOf(dsTraducciones.Tables("Datos").Select("Caption='" & Cadena.Replace("'", "''") & "'")(0))
                End If
            End If
        End If

        If IndexSel > -1 Then
            grid_Traducciones.Rows(IndexSel).Selected = True
            grid_Traducciones.FirstDisplayedScrollingRowIndex = IndexSel
        End If

    End Sub

    Private Sub Búsqueda_TraducidoPasaNoTraducido(ByVal Cadena As String)
        grid_SinTraducir.ClearSelection()
        Dim IndexSel As Long = -1

        If Cadena <> String.Empty Then

            If dsSinTraducir.Tables("Datos").Rows.Count > 0 Then
                If dsSinTraducir.Tables("Datos").Select("Caption='" & Cadena.Replace("'", "''") & "'").Length > 0 Then
                    IndexSel = dsSinTraducir.Tables("Datos").Rows.IndexOf(dsSinTraducir.Tables("Datos").Select("Caption='" & Cadena.Replace("'", "''") & "'")(0))
                End If
            End If
        End If

        If IndexSel > -1 Then
            grid_SinTraducir.Rows(IndexSel).Selected = True
            grid_SinTraducir.FirstDisplayedScrollingRowIndex = IndexSel
        End If
    End Sub


    Private Sub grid_SinTraducir_MouseDoubleClick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' A RowIndex of -1 is the header. The two grids name their columns differently, and DBNull
    ''' cells give empty strings.
    ''' </summary>
    Private Sub grid_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid_Traducciones.CellClick, grid_SinTraducir.CellClick
        If e.RowIndex > -1 Then
            Dim strCaption, strTraduccion As String
            Dim grd As DataGridView = CType(sender, DataGridView)
            If grd.Name = "grid_Traducciones" Then
                strCaption = grd.Rows(e.RowIndex).Cells("Caption").Value.ToString
                strTraduccion = grd.Rows(e.RowIndex).Cells("Traduccion").Value.ToString

            Else
                strCaption = grd.Rows(e.RowIndex).Cells("Caption_2").Value.ToString
                strTraduccion = grd.Rows(e.RowIndex).Cells("Traduccion_2").Value.ToString

            End If
            Modificar_StringExistente(strCaption, strTraduccion)

        End If
    End Sub


    ''' <summary>
    ''' Places the accept and cancel buttons right of the help button and the edit panel over
    ''' Label1.
    ''' </summary>
    Private Sub Modificar_StringExistente(ByVal cadOriginal As String, ByVal cadTraducida As String)
        fm_boton.Top = cmd_Ayuda.Top
        fm_boton.Left = cmd_Ayuda.Left + cmd_Ayuda.Width + 30
        fm_boton.Visible = True

        frModificacion.Top = Label1.Top
        frModificacion.Left = Label1.Left
        frModificacion.Visible = True

        txtOriginal.Text = cadOriginal
        txtTraducido.Text = cadTraducida


    End Sub

    ''' <summary>
    ''' Rewrites the file from every MensajesTraducidos row, one "Caption£Traduccion" line each, so
    ''' "Salir" with "Exit" gives "Salir£Exit".
    ''' </summary>
    Private Sub ExportarMaestroMensajesTraduccion()

        Dim linea As String
        If File.Exists(Application.StartupPath + "\MensajesTraducidos_" + _idiomaTrad + ".txt") Then
            File.Delete(Application.StartupPath + "\MensajesTraducidos_" + _idiomaTrad + ".txt")
        End If

        Dim sw As New StreamWriter(Application.StartupPath + "\MensajesTraducidos_" + _idiomaTrad + ".txt")
        Dim dr As DataTableReader = conexionBase.ConsultaBD_DataTableReader("SELECT * FROM MensajesTraducidos")

        While dr.Read
            linea = dr("Caption") & "£" & dr("Traduccion")
            sw.WriteLine(linea)
            sw.Flush()
        End While
        sw.Close()
    End Sub

    ''' <summary>
    ''' Selects all the text so that typing replaces the whole translation.
    ''' </summary>
    Private Sub txtTraducido_GotFocus(sender As Object, e As EventArgs) Handles txtTraducido.GotFocus
        sender.BackColor = clase_color.ObtenerColor_Foco
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtTraducido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTraducido.KeyPress
        ' Enter saves exactly as the accept button does.
        If e.KeyChar = ControlChars.Cr Then
            cmdAceptar_Click(sender, e)
        End If

    End Sub

    Private Sub txtTraducido_LostFocus(sender As Object, e As EventArgs) Handles txtTraducido.LostFocus
        sender.BackColor = clase_color.ObtenercolorTextBox
    End Sub

    Private Sub frm_ModificarIdioma_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        instancia = Nothing
    End Sub

    ''' <summary>
    ''' Returns the number of rows left after filtering, 0 when nothing is loaded, or -1 after
    ''' showing the error. Text "Ab'c" on field Caption builds "Caption LIKE 'Ab''c%'", and empty
    ''' text clears the filter.
    ''' </summary>
    Function Filtrar_DataGridView(ByVal texto As String, ByVal campo As String, ByVal DataGridView As DataGridView) As Integer
        Dim numFilas As Integer

        If binding_SinTraducir.DataSource Is Nothing Then
            numFilas = 0
        Else
            Try
                Dim Cadena As String = String.Empty
                If texto.Length > 0 Then
                    Cadena = String.Format("{0} LIKE '{1}%'", campo, texto.Replace("'", "''"))
                End If
                binding_SinTraducir.Filter = Cadena
                DataGridView.DataSource = binding_SinTraducir.DataSource

                numFilas = binding_SinTraducir.Count

            Catch ex As Exception

                MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
                Return -1
            End Try
        End If

        Return numFilas
    End Function
    ''' <summary>
    ''' Refilters on every keystroke; the returned count is not used.
    ''' </summary>
    Private Sub ct_buscar_n_TextChanged(sender As Object, e As EventArgs) Handles ct_buscar_n.TextChanged
        Filtrar_DataGridView(ct_buscar_n.Text, "Caption", grid_SinTraducir)
    End Sub
End Class
