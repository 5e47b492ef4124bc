Imports Notificaciones
Imports Notificaciones.OSRITDataSetTableAdapters

Public Class MensajeTests

    ''' <summary>
    ''' Reads the first ISIUX row through the same connection setting the program uses. Consultar
    ''' returns that row's columns as strings.
    ''' </summary>
    Private Shared Function FilaISIUX() As String()
        Return Consultar("OSRITConnectionString", "SELECT A, B, C FROM ISIUX")
    End Function

    ''' <summary>
    ''' Reads the row count as text. Comparing it before and after a refused licence shows that
    ''' nothing was written to TEMPORAL.
    ''' </summary>
    Private Shared Function FilasTEMPORAL() As String
        Return Consultar("ServidorConnectionString", "SELECT COUNT(*) FROM TEMPORAL")(0)
    End Function

    ''' <summary>
    ''' Types the licence into serie of a Mensaje opened as the program opens it and clicks
    ''' Aceptar; answers the message boxes, checks that the window closed and returns their texts.
    ''' </summary>
    Private Shared Function Aceptar(ByVal licencia As String) As List(Of String)
        Using respuestas As New Respuestas(), ventana As New Mensaje()
            ventana.Show()
            Buscar(Of TextBox)(ventana, "serie").Text = licencia
            Buscar(Of Button)(ventana, "Button4").PerformClick()
            Assert.True(ventana.IsDisposed)
            Return respuestas.Textos
        End Using
    End Function

    <Fact>
    Public Sub Sube_a_la_esquina_con_la_fila_de_ISIUX_en_A_B_y_C()
        Dim fila = FilaISIUX()
        Using respuestas As New Respuestas(), ventana As New Mensaje()
            ventana.Show()
            Assert.Equal(fila, {"A", "B", "C"}.Select(Function(n) Buscar(Of TextBox)(ventana, n).Text).ToArray())
            Dim pantalla = Screen.PrimaryScreen.Bounds
            ' The expected position is 5 pixels in from the right edge and 40 up from the bottom.
            ' For example, a 1920×1080 screen and a 300×200 window give (1615, 840).
            Assert.Equal(New Drawing.Point(pantalla.Width - (ventana.Width + 5), pantalla.Height - (ventana.Height + 40)), ventana.Location)
            Assert.Empty(respuestas.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Una_licencia_tecleada_no_es_valida_y_nada_cambia()
        Dim fila = FilaISIUX(), filas = FilasTEMPORAL()
        Assert.Equal({"Licencia NO Válida"}, Aceptar("ABC-123"))
        Assert.Equal(fila, FilaISIUX())
        Assert.Equal(filas, FilasTEMPORAL())
    End Sub

    <Fact>
    Public Sub Sin_servidor_pide_verificar_la_conexion()
        ' Port 0 makes the system pick a free port. Stopping the listener straight away leaves
        ' nothing listening there, so the connection is refused.
        Dim cerrado As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        cerrado.Start()
        Dim puerto = CType(cerrado.LocalEndpoint, Net.IPEndPoint).Port
        cerrado.Stop()
        ' The change is made to Notificaciones' settings in memory, and Finally puts back the
        ' original so later tests reach the real server.
        Dim original = Ajustes()("ServidorConnectionString")
        Ajustes()("ServidorConnectionString") = "server=127.0.0.1;port=" & puerto & ";uid=licencias;pwd=licencias;database=LICENCIAS;SslMode=None"
        Try
            Assert.Equal({"Verifique su conexión a Internet"}, Aceptar("ABC-123"))
        Finally
            Ajustes()("ServidorConnectionString") = original
        End Try
    End Sub

    <Fact>
    Public Sub Un_clic_en_serie_borra_el_aviso_y_no_la_licencia()
        Using ventana As New Mensaje()
            ventana.Show()
            Dim serie = Buscar(Of TextBox)(ventana, "serie")
            ' The first click empties the text that serie opens with, and a click after a licence
            ' is typed leaves the licence alone.
            Pulsar(serie)
            Assert.Equal("", serie.Text)
            serie.Text = "ABC-123"
            Pulsar(serie)
            Assert.Equal("ABC-123", serie.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Update_guarda_la_fila_cambiada_que_Fill_vuelve_a_leer()
        Dim adaptador As New ISIUXTableAdapter With {.ClearBeforeFill = True}
        Dim datos As New OSRITDataSet()
        adaptador.Fill(datos.ISIUX)
        Dim original = datos.ISIUX.Rows(0).ItemArray
        Try
            datos.ISIUX.Rows(0).ItemArray = {"prueba-a", "prueba-b", "prueba-c"}
            ' The row is matched by its original A, B and C, so exactly one row is updated. Update
            ' then accepts the changes, which makes the prueba values the originals.
            Assert.Equal(1, adaptador.Update(datos.ISIUX))
            Dim leidos As New OSRITDataSet()
            adaptador.Fill(leidos.ISIUX)
            Assert.Equal(New Object() {"prueba-a", "prueba-b", "prueba-c"}, leidos.ISIUX.Rows(0).ItemArray)
        Finally
            ' This second Update finds the row by A='prueba-a' and so on, and writes the first
            ' values back.
            datos.ISIUX.Rows(0).ItemArray = original
            adaptador.Update(datos.ISIUX)
        End Try
        ' Reads the row directly to show the restore reached the database.
        Assert.Equal(original.Cast(Of String)(), FilaISIUX())
    End Sub
End Class
