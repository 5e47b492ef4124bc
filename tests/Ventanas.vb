Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the programs' forms as a user would, and reaches what the tests check beside them:
''' the databases, the stand-ins on PATH and the folders that the installer writes.
''' </summary>
Friend Module Ventanas

    Public ReadOnly Base As String = BaseConSeparador()
    Public ReadOnly Sustitutos As String = Path.GetFullPath(Path.Combine(Base, "..", "..", "..", "..", "stubs", "bin"))
    Public ReadOnly DatosSustitutos As String = If(Environment.GetEnvironmentVariable("STUBS_DATA"), Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".stubs"))
    Public ReadOnly CarpetaInstalacion As String = Path.Combine(FileIO.SpecialDirectories.ProgramFiles, "VelneDex", "Registradora")
    Public ReadOnly MenuInicio As String = "/Fructus Caja Registradora"
    Public ReadOnly Escritorio As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    ''' <summary>
    ''' xunit gives the test domain a base folder without the trailing separator that a program's own
    ''' domain has, and the programs append file names to it: the separator is put back here.
    ''' </summary>
    Private Function BaseConSeparador() As String
        Dim dominio = AppDomain.CurrentDomain
        If Not dominio.BaseDirectory.EndsWith("/") Then
            Dim instalacion = GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dominio)
            CType(instalacion, AppDomainSetup).ApplicationBase = dominio.BaseDirectory & "/"
        End If
        Return dominio.BaseDirectory
    End Function

    Public Function Buscar(Of T As Control)(ByVal ventana As Form, ByVal nombre As String) As T
        Return CType(ventana.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>Raises Click on a control that has no PerformClick, as a mouse click does.</summary>
    Public Sub Pulsar(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Notificaciones' My.Settings.</summary>
    Public Function Ajustes() As Configuration.ApplicationSettingsBase
        Return CType(GetType(Notificaciones.Mensaje).Assembly.GetType("Notificaciones.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
    End Function

    Public Function Consultar(ByVal ajuste As String, ByVal sql As String) As String()
        Using conexion As New MySql.Data.MySqlClient.MySqlConnection(CStr(Ajustes()(ajuste))), orden As New MySql.Data.MySqlClient.MySqlCommand(sql, conexion)
            conexion.Open()
            Using lector = orden.ExecuteReader()
                lector.Read()
                Return Enumerable.Range(0, lector.FieldCount).Select(Function(i) lector(i).ToString()).ToArray()
            End Using
        End Using
    End Function

    ''' <summary>Waits up to ten seconds for a file that a stand-in started without waiting writes.</summary>
    Public Function Esperar(ByVal archivo As String, ByVal contiene As String) As Boolean
        For intento = 1 To 100
            If File.Exists(archivo) AndAlso File.ReadAllText(archivo).Contains(contiene) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>Puts the stand-ins first on PATH and removes what an earlier install left.</summary>
    Public Sub Limpiar()
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Sustitutos & ":") Then
            Environment.SetEnvironmentVariable("PATH", Sustitutos & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Directory.CreateDirectory(Escritorio)
        Directory.CreateDirectory(DatosSustitutos)
        Dim velnedex = Path.GetDirectoryName(CarpetaInstalacion)
        If File.Exists(velnedex) Then File.Delete(velnedex)
        For Each carpeta In {velnedex, MenuInicio}
            If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
        Next
        For Each archivo In {Path.Combine(Escritorio, "Fructus Caja Registradora.lnk"), Path.Combine(Escritorio, "VelneDex en Internet.url"),
                             Path.Combine(DatosSustitutos, "registry.reg"), Path.Combine(DatosSustitutos, "msiexec.log"), Path.Combine(DatosSustitutos, "shutdown.log")}
            File.Delete(archivo)
        Next
    End Sub
End Module

''' <summary>
''' While it lives, reads and answers every message box that the forms open, and keeps their texts.
''' The log-off question is answered No, or Yes when CerrarSesion is set and the shutdown that
''' comes first on PATH is the stand-in's; any other box is answered OK.
''' </summary>
Friend Class Respuestas
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Public CerrarSesion As Boolean
    Private WithEvents Reloj As New Timer With {.Interval = 20}

    Public Sub New()
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each caja In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None).ToList()
            Dim texto = CStr(caja.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(caja))
            Textos.Add(texto)
            If texto.StartsWith("Debe cerrar sesión") Then
                caja.DialogResult = If(CerrarSesion AndAlso ShutdownEsElSustituto(), DialogResult.Yes, DialogResult.No)
            Else
                caja.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Private Shared Function ShutdownEsElSustituto() As Boolean
        Dim primera = Environment.GetEnvironmentVariable("PATH").Split(":"c).FirstOrDefault(Function(c) File.Exists(Path.Combine(c, "shutdown")))
        Return primera IsNot Nothing AndAlso Path.GetFullPath(primera) = Sustitutos
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
    End Sub
End Class
