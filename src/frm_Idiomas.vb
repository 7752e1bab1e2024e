' Shows the languages read from the Idioma_desc table as touch panel buttons and stores the user's
' pick in USUARIOS_PROGRAMAS.UP_Idioma and Sys_Frm_Idiomas_Maestro.SIM_Idioma. Either constructor
' collects the connection, disk, processor and form language and then calls lanzarPrincipal, which
' builds, colours, sizes and translates the controls. Load then runs PantallaInicial, which fills
' txtNuevoIdioma, makes sure the user tables exist and builds the panel list. A panel click only
' sets lblIdioma.Text, and the database writes happen in lblIdioma_TextChanged. The flag
' _IdiomaBDFRM is shared by these steps and decides whether a label change asks the user and
' saves. The static _instance keeps a single open copy of the form until it is closed.
Public Class frm_Idiomas

    'Variables para mantener las dimensiones originales del Formulario que modificarán la resolución
    Dim _ColOpProc As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Set only by AbroConexionInformes, which builds this connection but leaves it closed.
    ''' </summary>
    Dim _ColConexionInformes As System.Data.OleDb.OleDbConnection
    Dim _Redimensionar As Utilidades.Redimensionar
    Dim _Colorear As Utilidades.Colorear
    Dim _Disco As String
    Dim _Proc As String
    ''' <summary>
    ''' Width and height baseline that the resize handlers scale from. Each resize step rewrites it
    ''' with the size that results.
    ''' </summary>
    Dim cambioTamX As Double
    Dim cambioTamY As Double

    Dim _nombreBD As String
    ''' <summary>
    ''' Upper-case database name from obtenerNombreBD. It chooses the help file and is passed to
    ''' ShowPanelForText.
    ''' </summary>
    Dim _bdTraducciones As String
    ''' <summary>
    ''' Language currently assigned to the form. An empty string means none, which skips
    ''' TraducirFormulario and keeps cmdModificar hidden.
    ''' </summary>
    Dim _IdiomaFormulario As String

    Dim _Idiomas As Utilidades.Idiomas

    ''' <summary>
    ''' Single shared copy handed out by Instance. cmd_Salir_Click and FormClosing reset it to
    ''' Nothing so the next request builds a fresh form.
    ''' </summary>
    Private Shared _instance As frm_Idiomas
    Private components As System.ComponentModel.IContainer

    Dim _ColConexionBD1 As Utilidades.ConexionBD
    Dim _IdiomaActual As String = ""
    Dim _IdiomaBDHistorico As Boolean = IntegerResources.ReadInt32At(932) <> 0
    ''' <summary>
    ''' Gate read by lblIdioma_TextChanged. It is reassigned around each programmatic change of
    ''' lblIdioma.Text, so that only the intended changes ask for confirmation and write to the
    ''' database.
    ''' </summary>
    Dim _IdiomaBDFRM As Boolean = IntegerResources.ReadInt32At(936) <> 0

    Public Shared Shadows ReadOnly Property Instance(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, idiomaTrad As String) As frm_Idiomas
        Get

            ' On a second request the arguments are ignored: the open form is brought to front and
            ' returned as it is.
            If _instance Is Nothing Then
                _instance = New frm_Idiomas(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _instance.Activate()
            End If

            Return _instance

        End Get

    End Property

    Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, idiomaTrad As String)
        MyBase.New()

        _ColOpProc = conexion
        ' The wrapper must exist before obtenerNombreBD runs, because that function reads its
        ' connection string.
        _ColConexionBD1 = New Utilidades.ConexionBD(_ColOpProc)

        _Disco = disco
        _Proc = proc

        ' The colour settings are keyed by the assembly name plus the form's full type name.
        _Colorear = New Utilidades.Colorear(_ColOpProc, _Disco, _Proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        _Redimensionar = tamaño
        _IdiomaFormulario = idiomaTrad

        'Cadena de conexion Actual
        _nombreBD = _Disco & _Proc

        'Obtenemos el nombre de la BD
        _bdTraducciones = obtenerNombreBD()

        ' Called last because it builds the controls and needs _Colorear, _Redimensionar and
        ' _IdiomaFormulario already set.
        lanzarPrincipal()

    End Sub

    Public Sub New()
        MyBase.New()

        ' With no arguments, the disk and processor come from basgral.mdb. If that table has no
        ' row, both stay empty.
        ObtenerDisco_Procesador(_Disco, _Proc)

        ' Opens a connection of its own instead of receiving the caller's, and builds its own
        ' Redimensionar from it.
        _ColConexionBD1 = Utilidades.ConexionBD.AbrirConexion()
        _ColOpProc = _ColConexionBD1._conexion

        _Redimensionar = New Utilidades.Redimensionar(_ColOpProc, _Disco, _Proc)
        _Colorear = New Utilidades.Colorear(_ColOpProc, _Disco, _Proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)

        'Obtenemos el nombre de la BD
        _bdTraducciones = obtenerNombreBD()

        _IdiomaFormulario = ""

        'Cadena de conexion Actual
        _nombreBD = _Disco & _Proc

        ' Reads the form language from a stored query. A DBNull value becomes "" and the form is
        ' then left untranslated.
        Dim consulta As System.Data.DataTableReader = _ColConexionBD1.ConsultaBD_DataTableReader(StringResources.ReadString(3691))
        If consulta.Read Then _IdiomaFormulario = CStr(IIf(IsDBNull(consulta(StringResources.ReadString(3746))), "", consulta(StringResources.ReadString(3746))))

        lanzarPrincipal()

    End Sub

    Public Sub lanzarPrincipal()
        ' The flag is set from stored values both before and after the controls are built. The
        ' TextChanged handler therefore sees a defined value while InitializeComponent and
        ' TraducirFormulario change control text.
        Me._IdiomaBDFRM = IntegerResources.ReadInt32At(0) <> 0

        InitializeComponent()

        'Inicio la coloracion del formulario
        _Colorear.ColorearFormulario(Me)

        ' Configura el tamaño original del formulario sobre el que se van a hacer los cálculos
        _Redimensionar.ObtenerDimensiones(cambioTamX, cambioTamY)

        'Cambiamos las dimensiones del formulario en caso de que la resolución de pantalla sea inferior a 1280x800
        _Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, cambioTamX, cambioTamY, IntegerResources.ReadInt32At(4) <> 0)
        ' Stores the size after scaling as the baseline for the later ResizeBegin, ResizeEnd and
        ' Resize handlers.
        cambioTamX = Me.Width
        cambioTamY = Me.Height


        'Traducimos el formulario
        TraducirFormulario()

        Me._IdiomaBDFRM = IntegerResources.ReadInt32At(8) <> 0

    End Sub

    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""

        ' Uses its own short-lived connection to basgral.mdb in the startup folder, closed below,
        ' so _ColOpProc is not needed yet.
        Dim cadCon As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.Windows.Forms.Application.StartupPath & "\basgral.mdb"
        Dim ColOpProcGen As New System.Data.OleDb.OleDbConnection(cadCon)
        ColOpProcGen.Open()

        Dim cn As New Utilidades.ConexionBD(ColOpProcGen)
        Dim consulta As System.Data.DataTableReader = cn.ConsultaBD_DataTableReader(StringResources.ReadString(274))
        If consulta.Read Then

            ' Only the first row is used.
            disco = consulta("PR_Disco")
            procesador = consulta("PR_Procesador")

        End If

        ColOpProcGen.Close()

    End Sub

    Public Sub AbroConexionInformes()
        Dim cadCon As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.Windows.Forms.Application.StartupPath & "\basgral.mdb"
        ' The connection is created but not opened. Callers must open it before use.
        _ColConexionInformes = New System.Data.OleDb.OleDbConnection(cadCon)
    End Sub

    Public Function obtenerNombreBD() As String
        Dim nombreBD As String = ""

        ' Takes the file name from DataSource and keeps the text before the first "|". For example
        ' "C:\Datos\ventas.mdb" gives "ventas.mdb", and after UCase "VENTAS.MDB".
        nombreBD = Split(System.IO.Path.GetFileName(_ColOpProc.DataSource), "|", 2)(0)

        ' When the connection string contains "lgc" or "rnt" in any letter case, the Database
        ' property replaces the file name.
        If LCase(Me._ColConexionBD1._conexion.ConnectionString).Contains("lgc") Or LCase(Me._ColConexionBD1._conexion.ConnectionString).Contains("rnt") Then

            nombreBD = _ColOpProc.Database

        End If

        Return UCase(nombreBD)
    End Function

    Private Sub frm_Idiomas_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        ' Records the size before the user drags, to serve as the "from" size for ResizeEnd.
        cambioTamX = Me.Width
        cambioTamY = Me.Height
    End Sub

    Private Sub frm_Idiomas_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        'Cambiar tamaño
        Dim tamActX As Double = Me.Width
        Dim tamActY As Double = Me.Height

        'Cambiamos las dimensiones del formulario en caso de que la resolución de pantalla sea inferior a 1280x800
        Me.Width = cambioTamX
        Me.Height = cambioTamY

        _Redimensionar.CambiarTamaño(Me, cambioTamX, cambioTamY, tamActX, tamActY, False)
        cambioTamX = Me.Width
        cambioTamY = Me.Height

    End Sub

    Private Sub frm_Idiomas_Resize(sender As Object, e As EventArgs) Handles Me.Resize


        ' Maximising raises no ResizeBegin/ResizeEnd, so only that state is handled here. It uses
        ' the same restore-then-scale steps, with True as the last argument.
        If Me.WindowState = FormWindowState.Maximized Then

            Dim tamActX As Double = Me.Width
            Dim tamActY As Double = Me.Height

            'Cambiamos las dimensiones del formulario en caso de que la resolución de pantalla sea inferior a 1280x800
            Me.Width = cambioTamX
            Me.Height = cambioTamY

            _Redimensionar.CambiarTamaño(Me, cambioTamX, cambioTamY, tamActX, tamActY, True)
            cambioTamX = Me.Width
            cambioTamY = Me.Height

        End If

    End Sub

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        ' Delegates to Redimensionar, which receives the whole form.
        _Redimensionar.ReducirResolucion(Me)
    End Sub

    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        ' Each zoom button and the flag picture show their info label while the pointer is over
        ' them and hide it on leave.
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

    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click

        ' Moves to the next colour index and repaints every control with it.
        _Colorear.AumentarIndicecol()
        _Colorear.ColorearFormulario(Me)

    End Sub

    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click

    End Sub

    Private Sub TraducirFormulario()

        'En caso de que el formulario tenga idioma, lo traducimos
        If _IdiomaFormulario <> "" Then
            ' A new Idiomas object is made on each call. Translation reads from _ColOpProc, not
            ' from the ConexionBD wrapper.
            _Idiomas = New Utilidades.Idiomas
            _Idiomas.TraducirFormulario(_ColOpProc, Me)
        End If

    End Sub

    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        ' Disabling itself on the first tick makes the height change happen once each time the
        ' timer is enabled.
        tmrIdiomas.Enabled = False
        ' Frame4's height is set to lbIdiomas.Top minus a stored offset.
        Frame4.Height = lbIdiomas.Top - IntegerResources.ReadInt32At(452)
    End Sub

    Private Sub frm_Idiomas_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Replaces the wrapper made in the constructor with a new one on the same connection
        ' before any of the loading queries run.
        _ColConexionBD1 = New Utilidades.ConexionBD(_ColOpProc)
        PantallaInicial()
    End Sub

    ''' <summary>
    ''' Inicia la pantalla con los datos iniciales para la traduccion
    ''' </summary>
    Public Sub PantallaInicial()

        ' Filled before the list is built, because CargarDatosLadoIzquierdo adds an extra panel for
        ' this name when it is not empty.
        txtNuevoIdioma.Text = ObtenerNombreTraduccion()

        'Realizamos las siguientes comprobaciones:

        'Comprobamos si esta creada la tabla de idiomas, en caso de que no exista la creamos 
        CrearTraducciones()

        ' The tables are checked and created first, so the later reads and updates of
        ' USUARIOS_PROGRAMAS find them.
        CargarDatosIniciales()
        DatabaseModule.ShowPanelForText(_bdTraducciones, Frame4)

    End Sub

    Public Sub CargarDatosIniciales()

        ''Obtiene los datos del idioma en caso de que exista el escenario
        CargarDatosLadoIzquierdo()

        frSeleccionado.Visible = False

        ' Assigning lblIdioma.Text below raises TextChanged. The flag values set around it decide
        ' whether that load-time assignment asks the user.
        Me._IdiomaBDFRM = IntegerResources.ReadInt32At(460) <> 0

        'Comprobamos el idioma del formulario
        lblIdioma.Text = _IdiomaFormulario

        'En caso de que el idioma sea distinto a la traducción del formulario
        If Not _IdiomaFormulario = "" Then

            cmdModificar.Visible = True
            ' Adds the language name after the button text. For example "Modificar" with language
            ' "Ingles" becomes "Modificar Ingles". lblIdioma_TextChanged later swaps that name
            ' with Replace.
            cmdModificar.Text = cmdModificar.Text & " " & _IdiomaFormulario

        End If

        Me._IdiomaBDFRM = IntegerResources.ReadInt32At(476) <> 0

    End Sub

    ''' <summary>
    ''' Obtiene el nombre de traduccion del idioma actual del Usuario
    ''' </summary>
    Public Function ObtenerNombreTraduccion() As String
        Dim nombreIdiomaActual As String = ""

        ' Stored query. Only the first column of the first row is used, and DBNull becomes "".
        Dim consultaIdioma As String = StringResources.ReadString(1548)

        Dim conIdioma As System.Data.DataTableReader

        conIdioma = _ColConexionBD1.ConsultaBD_DataTableReader(consultaIdioma)

        If conIdioma.Read Then

            If IsDBNull(conIdioma(0)) = False Then

                nombreIdiomaActual = conIdioma(0)

            End If

        End If
        conIdioma.Close()

        If nombreIdiomaActual.Length > 0 Then

            ' Makes sure an empty <name>.mdb file exists in the startup folder. Close releases the
            ' handle right away so the file is not left locked.
            If Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & nombreIdiomaActual & ".mdb") Then

                System.IO.File.Create(System.Windows.Forms.Application.StartupPath & "\" & nombreIdiomaActual & ".mdb").Close()

            End If

        End If


        Return nombreIdiomaActual

    End Function

    ''' <summary>
    ''' Crea las tablas de traducciones en caso de no existir
    ''' </summary><remarks></remarks>
    Public Sub CrearTraducciones()

        '################################################################################
        'Creamos  la tabla de usuarios si no esta creada

        Dim SQl As String = "Select * from sysObjects where name like 'USUARIOS' and type like 'U' "

        ' Checks for the table through sysObjects with type 'U'. No row means it is missing and
        ' gets created with CREATE TABLE.
        Dim ConsultaUsuario As System.Data.DataTableReader = _ColConexionBD1.ConsultaBD_DataTableReader(SQl)

        If ConsultaUsuario.Read = False Then

            'En caso de que no exista la Tabla la creamos

            Dim CadenaInsert As String = " CREATE TABLE USUARIOS " & _
                                         "(ID_USU autoincrement, " & _
                                         "USU_Codigo int, " & _
                                         "USU_Nombre char)"

            _ColConexionBD1.Insert_BD_Local("sysobjects", CadenaInsert, "", True, "")

        End If
        ' Each reader is closed before the variable is reused for the next check.
        ConsultaUsuario.Close()

        '################################################################################
        'Creamos  la tabla de usuarios_programas si no esta creada

        SQl = "Select * from sysObjects where name like 'USUARIOS_PROGRAMAS' and type like 'U' "

        ConsultaUsuario = _ColConexionBD1.ConsultaBD_DataTableReader(SQl)

        If ConsultaUsuario.Read = False Then

            'En caso de que no exista la Tabla la creamos

            Dim CadenaInsert As String = " CREATE TABLE USUARIOS_PROGRAMAS " & _
                                         "(ID_UP counter, " & _
                                         "UP_Codigo int, " & _
                                         "UP_Usuario int, " & _
                                         "UP_Programa char," & _
                                         "UP_Idioma char)"

            ' USUARIOS_PROGRAMAS holds UP_Idioma, the column the language choice is written to.
            _ColConexionBD1.Insert_BD_Local("sysobjects", CadenaInsert, "", True, "")

        End If
        ConsultaUsuario.Close()


    End Sub

    ''' <summary>
    ''' Obtenemos los idiomas y los cargamos en el listado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarDatosLadoIzquierdo()


        Dim coleccion As New List(Of Object)

        ' Every row becomes one panel button, in the order the query returns the rows.
        Dim cnIdiomas As System.Data.DataTableReader = _ColConexionBD1.ConsultaBD_DataTableReader("Select * from Idioma_desc")

        'Recogemos todos los idiomas y los mandamos a cargar al panel
        Do While cnIdiomas.Read

            objPanelIdiomas = New PanelTactil.ObjetoPanel

            'Comprobamos si existe la bandera
            If IsDBNull(cnIdiomas("Imagen")) = False Then
                ' A flag image is loaded only when the Imagen column is non-null, non-empty and
                ' the file exists under Imagenes. Otherwise the button has no picture.
                If cnIdiomas("Imagen").ToString.Length > 0 Then
                    If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Imagenes\" & cnIdiomas("Imagen")) Then
                        objPanelIdiomas.ImagenPictureBox = Image.FromFile(System.Windows.Forms.Application.StartupPath & "\Imagenes\" & cnIdiomas("Imagen"))
                    End If
                End If
            End If

            'Opciones del panel
            objPanelIdiomas.AlineacionTextoLabel = ContentAlignment.MiddleLeft
            objPanelIdiomas.ColorLetraLabel = lblTitulo.ForeColor
            objPanelIdiomas.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objPanelIdiomas.FuenteTextoBoton = New Font("Comic Sans MS", 12, FontStyle.Italic Or FontStyle.Bold)

            ' The label hides the extension while Valor keeps it. For example "Ingles.mdb" shows
            ' as "Ingles" and has Valor "Ingles.mdb".
            objPanelIdiomas.TextoLabel = Replace(cnIdiomas("Descripcion"), ".mdb", "")

            'condigo
            objPanelIdiomas.Anchor = AnchorStyles.Left Or AnchorStyles.Right

            'Adjuntamos a cada panel el contenido de un campo de la base de datos.
            'En este caso vamos a poner en cada panel el codigo de la pz de la base 
            'de datos. Esto nos servirá para informar después
            objPanelIdiomas.Valor = cnIdiomas("Descripcion")
            objPanelIdiomas.MostrarImagen = True

            'asociamos una accion al panel
            AddHandler objPanelIdiomas.ClickBoton, AddressOf objPanelIdiomas_ClickBoton

            coleccion.Add(objPanelIdiomas)


        Loop

        'Si el objeto txtNuevoIdioma tiene valor, hay que meterlo en la colección de idiomas.
        If txtNuevoIdioma.Text.Length > 0 Then
            ' The extra entry for txtNuevoIdioma gets no image. Its Valor is the plain name with
            ' no ".mdb".
            objPanelIdiomas = New PanelTactil.ObjetoPanel
            objPanelIdiomas.AlineacionTextoLabel = ContentAlignment.MiddleLeft
            objPanelIdiomas.ColorLetraLabel = lblTitulo.ForeColor
            objPanelIdiomas.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objPanelIdiomas.FuenteTextoBoton = New Font("Comic Sans MS", 12, FontStyle.Italic Or FontStyle.Bold)
            objPanelIdiomas.TextoLabel = txtNuevoIdioma.Text
            'condigo
            objPanelIdiomas.Anchor = AnchorStyles.Left Or AnchorStyles.Right
            'Adjuntamos a cada panel el contenido de un campo de la base de datos.
            'En este caso vamos a poner en cada panel el codigo de la pz de la base 
            'de datos. Esto nos servirá para informar después
            objPanelIdiomas.Valor = txtNuevoIdioma.Text
            'asociamos una accion al panel
            AddHandler objPanelIdiomas.ClickBoton, AddressOf objPanelIdiomas_ClickBoton


            coleccion.Add(objPanelIdiomas)
        End If



        ' The panel receives the whole collection at once. The last object built is also left in
        ' the objPanelIdiomas field.
        panelIdiomas.MostrarLista(coleccion)
    End Sub
    Private Sub cmd_Ayuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click, cmdAyudaHtml.Click
        Dim s As String = ""

        ' The .chm name is set only when the database name equals a stored string; otherwise an
        ' empty name is passed. The .htm path comes from the title with spaces removed and
        ' lower-cased, so "Cambio Idiomas" gives "\Ayuda\cambioidiomas.htm".
        If _bdTraducciones = StringResources.ReadString(2205) Then
            s = "hlp_ip.chm"
        End If

        _Redimensionar.AbrirAyuda(s, System.Windows.Forms.Application.StartupPath & "\Ayuda\" & LCase(Replace(lblTitulo.Text, " ", "")) & ".htm")
    End Sub

    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        ' A new regional settings form opens on every click, sharing this form's connection,
        ' sizing object and language.
        Dim obj As New ConfRegional.frm_Principal(_ColOpProc, _Disco, _Proc, _Redimensionar, Me._IdiomaFormulario)
        obj.Show()
    End Sub

    Private Sub txtNuevoIdioma_GotFocus(sender As Object, e As EventArgs) Handles txtNuevoIdioma.GotFocus
        ' The text box takes the focus colour from Colorear and goes back to the normal text box
        ' colour when it loses focus.
        txtNuevoIdioma.BackColor = _Colorear.ObtenerColor_Foco

    End Sub

    Private Sub txtNuevoIdioma_LostFocus(sender As Object, e As EventArgs) Handles txtNuevoIdioma.LostFocus
        txtNuevoIdioma.BackColor = _Colorear.ObtenercolorTextBox
    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs)

        If _IdiomaBDHistorico Then
            If _IdiomaBDFRM Then

            End If
        End If
    End Sub

    Private Sub objPanelIdiomas_ClickBoton(sender As Object, pz As PanelTactil.ObjetoPanel)
        ' Setting the label is what starts the change. lblIdioma_TextChanged does the confirmation
        ' and the writes, and it fires only when the text really differs, so clicking the current
        ' language does nothing.
        lblIdioma.Text = pz.TextoLabel

    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs)
        panelIdiomas.Visible = True
    End Sub

    Private Sub lblIdioma_TextChanged(sender As Object, e As EventArgs) Handles lblIdioma.TextChanged

        'En el caso que halla que cambiar el idioma, activamos las barras.
        If _IdiomaBDFRM Then

            Dim mensaje As String = "Quiere cambiar el idioma a" & lblIdioma.Text & "?"

            Dim result As MsgBoxResult = MsgBox(mensaje, MsgBoxStyle.OkCancel, StringResources.ReadString(2586))

            'Comprobamos si dice que si
            If result = MsgBoxResult.Ok Then

                'Comprobamos si el idioma a cambiar no el predeterminado
                If lblIdioma.Text = "" Then

                    Dim NombreIdioma As String = ""

                    ' An empty label clears the stored language in both tables and hides
                    ' cmdModificar.
                    _ColConexionBD1.Update_BD_Local("USUARIOS_PROGRAMAS", "UP_Idioma='" & NombreIdioma & "'", "", True, "", False, "", "", "", -1)

                    _ColConexionBD1.Update_BD_Local("Sys_Frm_Idiomas_Maestro", "SIM_Idioma='" & NombreIdioma & "'", "", True, "", False, "", "", "", -1)

                    cmdModificar.Visible = False


                Else
                    Dim nombreIdiomaTraduccion As String = ""

                    'En el caso de que sea el Maestro
                    If lblIdioma.Text = txtNuevoIdioma.Text Then
                        ' Single quotes are doubled so a name such as L'x goes into the SQL
                        ' literal as L''x. SIM_Idioma is written as an empty string in both
                        ' branches.
                        _ColConexionBD1.Update_BD_Local("USUARIOS_PROGRAMAS", "UP_Idioma='" & Replace(txtNuevoIdioma.Text, "'", "''") & "'", "", True, "", False, "", "", "", -1)
                        _ColConexionBD1.Update_BD_Local("Sys_Frm_Idiomas_Maestro", "SIM_Idioma='" & nombreIdiomaTraduccion & "'", "", True, "", False, "", "", "", -1)


                        cmdAyuda_Click(txtNuevoIdioma.Text & ".mdb", Nothing)


                    Else
                        _ColConexionBD1.Update_BD_Local("USUARIOS_PROGRAMAS", "UP_Idioma='" & Replace(lblIdioma.Text, "'", "''") & "'", "", True, "", False, "", "", "", -1)
                        _ColConexionBD1.Update_BD_Local("Sys_Frm_Idiomas_Maestro", "SIM_Idioma='" & nombreIdiomaTraduccion & "'", "", True, "", False, "", "", "", -1)
                        cmdAyuda_Click(lblIdioma.Text & ".mdb", Nothing)


                    End If
                    ' Swaps the old language name in the button text for the new one, then records
                    ' the new one as the form's language.
                    cmdModificar.Text = Replace(cmdModificar.Text, _IdiomaFormulario, lblIdioma.Text)
                    _IdiomaFormulario = lblIdioma.Text

                    cmdModificar.Visible = True

                End If

                frSeleccionado.Visible = False
            Else
                ' Cancel restores the previous name with the flag off, so the restore does not
                ' ask again.
                _IdiomaBDFRM = False
                lblIdioma.Text = _IdiomaFormulario
                _IdiomaBDFRM = True
            End If


        End If

    End Sub

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        Dim obj As frm_ModificarIdioma

        ' The edit form gets the same connection, sizing object and current language. A new one
        ' opens on each click.
        obj = New frm_ModificarIdioma(_ColOpProc, _Disco, _Proc, _Redimensionar, _IdiomaFormulario)
        obj.Show()

    End Sub


    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        ' The instance is cleared before Close, so Instance builds a new form next time.
        ' FormClosing clears it too.
        _instance = Nothing
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim Pregunta As String = "Desea Borrar el idioma?"

        ' Asks for confirmation and then empties the stored language in both tables. Files and
        ' tables stay in place.
        Dim result As MsgBoxResult = MsgBox(Pregunta, MsgBoxStyle.OkCancel, StringResources.ReadString(2586))

        'Comprobamos si dice que si
        If result = MsgBoxResult.Ok Then

            Dim NombreIdioma As String = ""

            _ColConexionBD1.Update_BD_Local("USUARIOS_PROGRAMAS", "UP_Idioma='" & NombreIdioma & "'", "", True, "", False, "", "", "", -1)

            _ColConexionBD1.Update_BD_Local("Sys_Frm_Idiomas_Maestro", "SIM_Idioma='" & NombreIdioma & "'", "", True, "", False, "", "", "", -1)

            cmdModificar.Visible = False

            ' The flag is turned off before the label is cleared so this change does not ask
            ' again, and back on after, so later panel clicks ask and save.
            _IdiomaBDFRM = False

            lblIdioma.Text = ""

            _IdiomaBDFRM = True

            _IdiomaFormulario = ""


            frSeleccionado.Visible = False

        End If

    End Sub

    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs)
        ' Reads the 'Helpfiles' key from idioma_lgc_comercio and shows its translation text if a
        ' row exists.
        Dim consulta As String = "Select traduccion FROM idioma_lgc_comercio WHERE clave='Helpfiles'"

        Dim cn As System.Data.DataTableReader = _ColConexionBD1.ConsultaBD_DataTableReader(consulta)

        If cn.Read Then

            MsgBox(cn("traduccion"))

        End If

    End Sub

    Private Sub frm_Idiomas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _instance = Nothing
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        Me.frNuevaTraduccion.Visible = True
        Me.txtNuevoIdioma.Focus()
    End Sub

    Private Sub cmdAceptarTraduccion_Click(sender As Object, e As EventArgs) Handles cmdAceptarTraduccion.Click

        ' An empty name does nothing, and the panel stays open.
        If Me.txtNuevoIdioma.Text.Length > 0 Then

            'Insertamos la plantilla del idioma en el formulario 
            Dim insert As String = StringResources.ReadString(3509)
            ' Two stored SQL parts plus the quoted new name, with its single quotes doubled, make
            ' the insert statement.
            insert = insert & StringResources.ReadString(3558) & Replace(Me.txtNuevoIdioma.Text, "'", "''") & "'"

            'En caso de que exista la tabla de traducirFormulario borramos la tabla
            _ColConexionBD1.Delete_BD_Local(StringResources.ReadString(3571), "", False, "DROP TABLE ")


            'Creamos las tablas de idioma
            _ColConexionBD1.Insert_BD_Local("sysobjects", insert, "", True, "")

            'Creamos el archivo mdb para ubicación fisica del idioma
            If Not (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & Me.txtNuevoIdioma.Text & ".mdb")) Then
                ' A zero-length <name>.mdb is created only if it is not already there, as in
                ' ObtenerNombreTraduccion.
                System.IO.File.Create(System.Windows.Forms.Application.StartupPath & "\" & Me.txtNuevoIdioma.Text & ".mdb").Close()
            End If

            Me.frNuevaTraduccion.Visible = False

            MsgBox("Vuelva a abrir el formulario de idiomas para verlo actualizado", CType(IntegerResources.ReadInt32At(920), MsgBoxStyle), StringResources.ReadString(2794))
            ' The button list is built only at Load, so the form closes. FormClosing clears
            ' _instance, and the next opening reloads the list with the new language.
            Me.Close()

        End If

    End Sub

    Private Sub cmdCancelarTraduccion_Click(sender As Object, e As EventArgs) Handles cmdCancelarTraduccion.Click
        Me.frNuevaTraduccion.Visible = False
    End Sub

    Private Sub ImagenTitulo_Click(sender As Object, e As EventArgs) Handles ImagenTitulo.Click
        ' Shows the name of the executing assembly in the button panel.
        lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        lblDll.Visible = True
    End Sub
End Class
