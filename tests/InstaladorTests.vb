''' <summary>
''' Drives the wizard with a Soft/ payload and REG/ files beside the test assembly. The install
''' folder, the Start Menu folder and the desktop shortcuts are removed before and after each test.
''' </summary>
Public Class InstaladorTests
    Implements IDisposable

    ''' <summary>
    ''' The log-off question that closing the finished wizard asks. Respuestas answers it No unless
    ''' CerrarSesion is set, so its presence in Textos shows that closing reached the log-off step.
    ''' </summary>
    Private Const CierreDeSesion As String = "Debe cerrar sesión para Finalizar. ¿Desea cerrar Ahora?"
    ''' <summary>
    ''' Programa is where the payload's Soft/Software/inicio.exe should land, under the module's
    ''' CarpetaInstalacion, which Limpiar clears before and after each test.
    ''' </summary>
    Private ReadOnly Programa As String = Path.Combine(CarpetaInstalacion, "Software", "inicio.exe")
    Private ReadOnly AccesoEscritorio As String = Path.Combine(Escritorio, "Fructus Caja Registradora.lnk")
    Private ReadOnly WebEscritorio As String = Path.Combine(Escritorio, "VelneDex en Internet.url")

    ''' <summary>
    ''' Limpiar runs first so that files left by an earlier failed run cannot make an assertion
    ''' pass. Then the payload the wizard copies is rebuilt beside the test assembly.
    ''' </summary>
    Public Sub New()
        Limpiar()
        Directory.CreateDirectory(Path.Combine(Base, "Soft", "Software"))
        Directory.CreateDirectory(Path.Combine(Base, "Soft", "Manuales"))
        Directory.CreateDirectory(Path.Combine(Base, "REG"))
        Dim programa = Path.Combine(Base, "Soft", "Software", "inicio.exe")
        ' The file is made read-only below, so a rerun must clear that attribute before
        ' WriteAllText can overwrite it.
        If File.Exists(programa) Then File.SetAttributes(programa, FileAttributes.Normal)
        File.WriteAllText(programa, "programa")
        ' Read-only on purpose: the install test checks that the installed copy no longer carries
        ' the attribute.
        File.SetAttributes(programa, FileAttributes.ReadOnly)
        File.WriteAllText(Path.Combine(Base, "Soft", "Manuales", "manual.txt"), "manual")
        ' Each .REG names its own Office key, so registry.reg shows which of the three files were
        ' imported.
        For Each version In {"2003", "2007", "2010"}
            File.WriteAllText(Path.Combine(Base, "REG", "office" & version & ".REG"), "[HKEY_CURRENT_USER\Software\Office" & version & "]" & vbLf)
        Next
    End Sub

    ''' <summary>
    ''' xunit builds a new instance for each test and disposes it afterwards, so Limpiar also runs
    ''' after every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Limpiar()
    End Sub

    ''' <summary>
    ''' Buscar searches nested containers by name, and its Single throws on a missing or repeated
    ''' name, so a renamed control fails the test instead of being skipped.
    ''' </summary>
    Private Shared Sub Pulsar(ByVal ventana As Form, ByVal boton As String)
        Buscar(Of Button)(ventana, boton).PerformClick()
    End Sub

    Private Shared Function Visible(ByVal ventana As Form, ByVal paso As String) As Boolean
        Return Buscar(Of Panel)(ventana, paso).Visible
    End Function

    ''' <summary>
    ''' Returns the form so calls can nest, as in Marcar(Marcar(ventana, "chkmanual", False),
    ''' "chkruntime", False). Anything that is not a RadioButton is cast to CheckBox, so any other
    ''' control type throws.
    ''' </summary>
    Private Shared Function Marcar(ByVal ventana As Form, ByVal casilla As String, ByVal valor As Boolean) As Form
        Dim control = ventana.Controls.Find(casilla, True).Single()
        If TypeOf control Is RadioButton Then CType(control, RadioButton).Checked = valor Else CType(control, CheckBox).Checked = valor
        Return ventana
    End Function

    ''' <summary>
    ''' From the first step: one Siguiente reaches the licence, and acepto must be ticked before
    ''' Siguiente will leave it. Three more clicks follow, and the last one starts the install.
    ''' </summary>
    Private Shared Sub HastaInstalar(ByVal ventana As INSTALADOR.Instalador)
        Pulsar(ventana, "Siguiente")
        Marcar(ventana, "acepto", True)
        Pulsar(ventana, "Siguiente")
        Pulsar(ventana, "Siguiente")
        Pulsar(ventana, "Siguiente")
    End Sub

    ''' <summary>
    ''' registry.reg is written by a process the wizard does not wait for, so each key is polled for
    ''' up to ten seconds instead of being read once.
    ''' </summary>
    Private Sub ImportadosLosTresREG()
        For Each version In {"2003", "2007", "2010"}
            Assert.True(Esperar(Path.Combine(DatosSustitutos, "registry.reg"), "Office" & version))
        Next
    End Sub

    <Fact>
    Public Sub Abre_con_licencia_txt_y_la_carpeta_de_instalacion_y_Cancelar_cierra_sin_cerrar_sesion()
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            Assert.True(Visible(ventana, "Paso1"))
            ' Only trailing whitespace may differ between licencia.txt beside the program and the
            ' text the box shows.
            Assert.Equal(File.ReadAllText(Path.Combine(Base, "licencia.txt")).TrimEnd(), Buscar(Of RichTextBox)(ventana, "licencia").Text.TrimEnd())
            Assert.Equal(FileIO.SpecialDirectories.ProgramFiles & "\VelneDex\Registradora", Buscar(Of TextBox)(ventana, "RUTASOFTWARE").Text)
            Pulsar(ventana, "CanceFinal")
            Assert.True(ventana.IsDisposed)
            Assert.Empty(respuestas.Textos)
        End Using
    End Sub

    ''' <summary>
    ''' Siguiente without acepto leaves paso3 hidden. Atras then steps back one panel at a time,
    ''' down to the first step, where it is disabled.
    ''' </summary>
    <Fact>
    Public Sub La_licencia_no_pasa_sin_acepto_y_Atras_vuelve_un_paso()
        Using ventana As New INSTALADOR.Instalador()
            ventana.Show()
            Pulsar(ventana, "Siguiente")
            Assert.True(Visible(ventana, "Paso2"))
            Pulsar(ventana, "Siguiente")
            Assert.False(Visible(ventana, "paso3"))
            Marcar(ventana, "acepto", True)
            Pulsar(ventana, "Siguiente")
            Assert.True(Visible(ventana, "paso3"))
            Pulsar(ventana, "Atras")
            Assert.False(Visible(ventana, "paso3"))
            Assert.True(Visible(ventana, "Paso2"))
            Pulsar(ventana, "Atras")
            Assert.False(Visible(ventana, "Paso2"))
            Assert.False(Buscar(Of Button)(ventana, "Atras").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Instala_el_paquete_los_accesos_los_runtimes_y_los_REG_y_al_cerrar_el_escritorio()
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            ' The window's close button, pressed as the install starts, does not close it.
            AddHandler Buscar(Of Button)(ventana, "CanceFinal").EnabledChanged, Sub(boton, e) If Not CType(boton, Button).Enabled Then ventana.Close()
            ' The handler has already called Close while CanceFinal was disabled, so a window that
            ' is not disposed shows that the close was refused during the install.
            HastaInstalar(ventana)
            Assert.False(ventana.IsDisposed)
            ' Only the success notice appears here, because the log-off question comes only when
            ' the window is closed.
            Assert.Equal({"Proceso realizado Correctamente."}, respuestas.Textos)
            Assert.Equal(100, Buscar(Of ProgressBar)(ventana, "PROGRESO").Value)
            Assert.True(Visible(ventana, "paso6"))
            Assert.Equal("programa", File.ReadAllText(Programa))
            Assert.False(File.GetAttributes(Programa).HasFlag(FileAttributes.ReadOnly))
            Assert.True(File.Exists(Path.Combine(CarpetaInstalacion, "Manuales", "manual.txt")))
            ' The expected target follows whatever RUTASOFTWARE shows. The .lnk is saved as a text
            ' of properties, so Contains on "TargetPath=..." checks where it points.
            Dim destino = "TargetPath=" & Buscar(Of TextBox)(ventana, "RUTASOFTWARE").Text & "\Software\inicio.exe"
            Assert.Contains(destino, File.ReadAllText(Path.Combine(MenuInicio, "Fructus Caja Registradora.lnk")))
            Assert.True(File.Exists(Path.Combine(MenuInicio, "Manuales y Documentación.lnk")))
            Assert.Contains("URL=www.velnedex.example", File.ReadAllText(Path.Combine(MenuInicio, "VelneDex en Internet.url")))
            ' Both runtime packages must reach msiexec, whose log is polled because the wizard
            ' does not wait for it.
            Assert.True(Esperar(Path.Combine(DatosSustitutos, "msiexec.log"), "SoftGPL/x86.msi"))
            Assert.True(Esperar(Path.Combine(DatosSustitutos, "msiexec.log"), "SoftGPL/x64.msi"))
            ImportadosLosTresREG()

            ' Yes is given only if shutdown found first on PATH comes from stubs/bin. The desktop
            ' shortcut is checked only after closing, and shutdown -l is polled for in
            ' shutdown.log.
            respuestas.CerrarSesion = True
            Pulsar(ventana, "CanceFinal")
            Assert.True(ventana.IsDisposed)
            Assert.Contains(destino, File.ReadAllText(AccesoEscritorio))
            Assert.True(Esperar(Path.Combine(DatosSustitutos, "shutdown.log"), "shutdown -l"))
        End Using
    End Sub

    <Fact>
    Public Sub Sin_opciones_no_hay_manuales_runtimes_ni_escritorio()
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            ' chkmanual and chkruntime are set on the first step, and df is set after the install.
            ' The program's Start Menu shortcut is still written, but no manuals shortcut, no
            ' msiexec call and no desktop shortcut appear.
            Marcar(Marcar(ventana, "chkmanual", False), "chkruntime", False)
            HastaInstalar(ventana)
            Marcar(ventana, "df", False)
            Pulsar(ventana, "CanceFinal")
            Assert.Equal({"Proceso realizado Correctamente.", CierreDeSesion}, respuestas.Textos)
            Assert.True(File.Exists(Path.Combine(MenuInicio, "Fructus Caja Registradora.lnk")))
            Assert.False(File.Exists(Path.Combine(MenuInicio, "Manuales y Documentación.lnk")))
            Assert.False(File.Exists(Path.Combine(DatosSustitutos, "msiexec.log")))
            Assert.False(File.Exists(AccesoEscritorio))
            ' The log-off question was answered No, because CerrarSesion is unset, so shutdown
            ' never runs.
            Assert.False(File.Exists(Path.Combine(DatosSustitutos, "shutdown.log")))
        End Using
    End Sub

    <Fact>
    Public Sub Un_error_al_instalar_lo_avisa_y_cierra()
        ' An empty file takes the name of the install folder's parent, so creating the folder
        ' fails. The wizard shows its error notice and disposes itself without asking to log off.
        File.WriteAllText(Path.GetDirectoryName(CarpetaInstalacion), "")
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            HastaInstalar(ventana)
            Assert.Equal({"Ha ocurrido un error durante la instalación."}, respuestas.Textos)
            Assert.True(ventana.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' With the install folder present, the first Siguiente goes to paso7 instead of the licence.
    ''' Siguiente there repairs the install: it copies the payload again, rewrites the Start Menu
    ''' shortcuts and reimports the REG files, with progress on progreso1.
    ''' </summary>
    <Fact>
    Public Sub Con_la_carpeta_instalada_repara_el_paquete_y_los_accesos()
        Directory.CreateDirectory(CarpetaInstalacion)
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            Pulsar(ventana, "Siguiente")
            Assert.True(Visible(ventana, "paso7"))
            Assert.False(Visible(ventana, "Paso2"))
            Pulsar(ventana, "Siguiente")
            Assert.Equal(100, Buscar(Of ProgressBar)(ventana, "progreso1").Value)
            Assert.True(Visible(ventana, "paso6"))
            Assert.Equal("programa", File.ReadAllText(Programa))
            Assert.True(File.Exists(Path.Combine(MenuInicio, "Fructus Caja Registradora.lnk")))
            Assert.True(File.Exists(Path.Combine(MenuInicio, "VelneDex en Internet.url")))
            ImportadosLosTresREG()
            Pulsar(ventana, "CanceFinal")
            Assert.Equal({CierreDeSesion}, respuestas.Textos)
            ' df is left as the window opens, and the desktop shortcut is written on close.
            Assert.True(File.Exists(AccesoEscritorio))
        End Using
    End Sub

    <Fact>
    Public Sub Eliminar_borra_la_carpeta_el_menu_y_los_accesos_del_escritorio()
        Directory.CreateDirectory(CarpetaInstalacion)
        ' An extra file inside the folder shows that removal deletes the whole tree, not only the
        ' installed files.
        File.WriteAllText(Path.Combine(CarpetaInstalacion, "datos.txt"), "")
        Directory.CreateDirectory(MenuInicio)
        File.WriteAllText(Path.Combine(MenuInicio, "Fructus Caja Registradora.lnk"), "")
        File.WriteAllText(AccesoEscritorio, "")
        File.WriteAllText(WebEscritorio, "")
        Using respuestas As New Respuestas(), ventana As New INSTALADOR.Instalador()
            ventana.Show()
            Pulsar(ventana, "Siguiente")
            Marcar(ventana, "Radioeliminar", True)
            Pulsar(ventana, "Siguiente")
            Assert.Equal(100, Buscar(Of ProgressBar)(ventana, "progreso1").Value)
            Assert.True(Visible(ventana, "paso6"))
            Pulsar(ventana, "CanceFinal")
            Assert.Equal({CierreDeSesion}, respuestas.Textos)
        End Using
        ' These are checked after the Using, once the window and Respuestas are disposed, so they
        ' also cover anything the close did.
        Assert.False(Directory.Exists(CarpetaInstalacion))
        Assert.False(Directory.Exists(MenuInicio))
        Assert.False(File.Exists(AccesoEscritorio))
        Assert.False(File.Exists(WebEscritorio))
    End Sub
End Class
