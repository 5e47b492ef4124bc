''' <summary>
''' Runs a license check in a small form with a rounded top that slides up from the bottom-right
''' corner of the screen. Load fills the local ISIUX table, shapes the window and places it just
''' below the screen. Iniciar_Mensaje then shows it and MoverArriba raises it into view. Button4
''' runs Servidor, which reads the license's row in the server's TEMPORAL table and then either
''' activates the license, saving machine data into ISIUX, or deactivates it when that data already
''' matches. Each path through Servidor ends by hiding Notificacion, showing a message box and
''' closing the form.
''' </summary>
Public Class Mensaje

    ''' <summary>
    ''' Extra rise in pixels added to the form height in MoverArriba, so the form stops this far
    ''' above the bottom edge.
    ''' </summary>
    Dim alto As Integer = 40 'Altura
    Dim x_notificacion As Integer = 5 'Distancia de los bordes
    ''' <summary>
    ''' Shared by both queries in Servidor; the later command reuses whatever text was last assigned
    ''' here.
    ''' </summary>
    Dim sql As String


    ''' <summary>
    ''' Every Close in this form ends up here, so Notificacion is hidden even when a load error
    ''' closes the form.
    ''' </summary>
    Private Sub Mensaje_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Notificacion.Visible = False
    End Sub

    Private Sub Mensaje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ISIUX must be loaded before Servidor reads and edits the bound A, B and C fields.
        ISIUXTableAdapter.Fill(Me.OSRITDataSet.ISIUX)
        Try
            ' The region cuts the window to a shape whose top corners are quarter arcs of radius
            ' 10 (20x20 boxes) and whose bottom corners stay square.
            Dim g = New Drawing2D.GraphicsPath()
            g.StartFigure()
            g.AddArc(New Rectangle(0, 0, 20, 20), 180, 90)
            g.AddArc(New Rectangle(Width - 20, 0, 20, 20), -90, 90)
            g.AddLine(Width, Height, 0, Height)
            g.CloseFigure()
            Region = New Region(g)

            ' Starts with the top edge at the screen height, fully off-screen, so the slide-up
            ' begins hidden.
            Location = New Point(My.Computer.Screen.Bounds.Width - (Me.Width + x_notificacion), My.Computer.Screen.Bounds.Height)
            My.Application.DoEvents()

            Panel1.Visible = False
            My.Application.DoEvents()

            ' Any exception in shaping or showing closes the form rather than leaving a
            ' half-placed window.
            Iniciar_Mensaje()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub

   
    Private Sub Servidor()

        Dim sistema As String = Environment.GetFolderPath(Environment.SpecialFolder.System).ToUpper

        Dim contenido As String = ""
        Me.Visible = False
        My.Application.DoEvents()

        Dim varComand As MySql.Data.MySqlClient.MySqlCommand
        Dim var_conexion As MySql.Data.MySqlClient.MySqlConnection
        var_conexion = New MySql.Data.MySqlClient.MySqlConnection
        Dim myConexionString As String
        Const PRODUCT As String = "CAJAREG"
        myConexionString = My.Settings.ServidorConnectionString
        ' "-" is the value left when no row matches, and it equals neither "NO" nor "SI".
        Dim existe As String = "-"
        var_conexion.ConnectionString = myConexionString
        Try
            var_conexion.Open()
            sql = "select * from TEMPORAL WHERE PRODUCT='" & PRODUCT & "' AND LICENSE =@licencia"
            Dim dscta = New DataSet
            Dim Dadapter As MySql.Data.MySqlClient.MySqlDataAdapter
            Dadapter = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, var_conexion)
            ' Only the license is a parameter; the product code is a constant written into the SQL
            ' text.
            Dadapter.SelectCommand.Parameters.AddWithValue("@licencia", serie.Text)
            Dadapter.Fill(dscta, "Tabla")
            Dim registro As DataRow
            For Each registro In dscta.Tables("Tabla").Rows
                ' Column index 3 of the last matching row wins when there are several.
                existe = registro.Item(3).ToString
            Next
        Catch ex As Exception
            var_conexion.Close()
            Notificacion.Visible = False
            MsgBox("Verifique su conexión a Internet", MsgBoxStyle.Exclamation)
            Me.Close()
            Exit Sub
        End Try

        Try
            ' "NO" means the server holds the license as free, so it is marked "SI" with the
            ' current time and this machine is recorded locally.
            If existe = "NO" Then
                sql = "UPDATE TEMPORAL SET ESTADO ='SI', FECHA=@fecha WHERE LICENSE =@licencia AND PRODUCT='" & PRODUCT & "'"
                varComand = New MySql.Data.MySqlClient.MySqlCommand(sql, var_conexion)
                varComand.Parameters.AddWithValue("@fecha", CStr(Now))
                varComand.Parameters.AddWithValue("@licencia", serie.Text)
                varComand.ExecuteNonQuery()
                My.Application.DoEvents()
                A.Text = My.Computer.Name.ToString
                B.Text = "VINCIT"
                C.Text = serie.Text
                ' EndEdit commits the text written into the bound fields before Update saves
                ' ISIUX.
                ISIUXBindingSource.EndEdit()
                ISIUXTableAdapter.Update(Me.OSRITDataSet.ISIUX)
                My.Application.DoEvents()

                var_conexion.Close()
                Notificacion.Visible = False
                MsgBox("Proceso Finalizado Correctamente. Reinicie la Aplicación", MsgBoxStyle.Information)
                Me.Close()
                Exit Sub

            ElseIf A.Text = My.Computer.Name.ToString And B.Text = "VINCIT" And C.Text = serie.Text Then
                My.Application.DoEvents()
                ' Overwriting the stored values means the same machine check no longer matches on
                ' a later run.
                B.Text = "2"
                A.Text = "1"
                C.Text = "3"

                ISIUXBindingSource.EndEdit()
                ISIUXTableAdapter.Update(Me.OSRITDataSet.ISIUX)
                My.Application.DoEvents()

                If existe = "SI" Then
                    sql = "UPDATE TEMPORAL SET ESTADO ='NO', FECHA=@fecha WHERE LICENSE =@licencia AND PRODUCT='" & PRODUCT & "'"
                End If
                varComand = New MySql.Data.MySqlClient.MySqlCommand(sql, var_conexion)
                varComand.Parameters.AddWithValue("@fecha", CStr(Now))
                varComand.Parameters.AddWithValue("@licencia", serie.Text)
                varComand.ExecuteNonQuery()

                var_conexion.Close()
                Notificacion.Visible = False
                MsgBox("Licencia Desactivada", MsgBoxStyle.Information)
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' Reached when neither branch applies or when the second block throws, since that catch is
        ' empty.
        Notificacion.Visible = False
        MsgBox("Licencia NO Válida", MsgBoxStyle.Exclamation)

        My.Application.DoEvents()
        Me.Close()

    End Sub

    Private Sub Iniciar_Mensaje()
        Try
            Notificacion.Visible = True
            Me.Visible = True
            TopMost = True
            MoverArriba()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MoverArriba()
        Try
            Dim i As Integer
            ' With a 100-pixel form there are 140 steps, leaving the form's bottom 40 pixels above
            ' the screen edge; DoEvents after each step repaints the motion.
            Dim pasos As Integer = Me.Height + alto
            For i = 1 To pasos
                Location = New Point(My.Computer.Screen.Bounds.Width - (Me.Width + x_notificacion), My.Computer.Screen.Bounds.Height - i)
                My.Application.DoEvents()
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub serie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serie.Click
        ' Clears only the placeholder text on click, so a serial already typed is kept.
        If serie.Text = "INTRODUCE LICENCIA" Then
            serie.Text = ""
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Servidor()
    End Sub

    Private Sub serie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serie.TextChanged

    End Sub
End Class
