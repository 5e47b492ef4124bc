' Runs a Windows Forms setup wizard that installs, repairs or removes an application under Program
' Files. The wizard's panels are stacked in order, and Siguiente_Click and Atras_Click move
' between them by testing which panels are visible, starting from the latest step. Load sets
' REPARAELIMINA when the target folder already exists, which routes the wizard to the
' repair/remove choice instead of the license step. PROCESOINSTALL, PROCESOREPARAR and
' PROCESOELIMINAR each set HAINICIADO, copy or delete files, and create or remove shortcuts
' through the WScript.Shell COM object, then show the finish panel paso6. The Closing handler
' blocks closing while a run is in progress and makes the desktop shortcut once the run has
' finished.
Imports System.ComponentModel
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security
Public Class Instalador

    ''' <summary>
    ''' True when the install folder already exists at load. Paso1's Next then goes to the
    ''' repair/remove panel paso7 instead of the license panel Paso2.
    ''' </summary>
    Private REPARAELIMINA As Boolean = False
    ''' <summary>
    ''' Set at the start of each install, repair or removal run. While it is True and paso6 is
    ''' hidden, the Closing handler cancels every close. The install error path resets it so that
    ''' its own Me.Close can succeed.
    ''' </summary>
    Private HAINICIADO As Boolean = False

    ''' <summary>
    ''' Prepares the first screen: shows the license text and sets the shared target path that every
    ''' later step reads back from RUTASOFTWARE.Text.
    ''' </summary>
    Private Sub Instalador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Application.DoEvents()
        ' Reads licencia.txt from the folder the setup runs from. If that file is missing, the
        ' exception escapes Load.
        licencia.Text = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "licencia.txt")
        MaximizeBox = False
        ' The target is the Program Files folder plus a fixed vendor\program subpath. Each copy,
        ' delete and shortcut step builds its paths from this text.
        Dim rutafinal As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        rutafinal = rutafinal & "\VelneDex\Registradora"
        RUTASOFTWARE.Text = rutafinal
        ' Checking for an existing folder is the only test for a prior install, so an empty
        ' leftover folder also counts as installed.
        If My.Computer.FileSystem.DirectoryExists(RUTASOFTWARE.Text) Then
            REPARAELIMINA = True
        End If

    End Sub

    ''' <summary>
    ''' Decides whether the window may close. After a completed run it optionally adds the desktop
    ''' shortcut and offers to log the user off.
    ''' </summary>
    Private Sub salida(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is refused only between the start of a run and the appearance of the finish
        ' panel. Before any run starts, the window closes freely.
        If HAINICIADO = True And paso6.Visible = False Then
            e.Cancel = True
        Else
            'COMPECIMOS ESTAS RUTAS
            If My.Computer.FileSystem.DirectoryExists(RUTASOFTWARE.Text) Then

                ' PROGRESO reaches 100 only after an install, and progreso1 only after a repair or
                ' removal. Either value means a run got through all its steps.
                If PROGRESO.Value = 100 Or progreso1.Value = 100 Then
                    ' After a repair, df is checked and hidden, so the shortcut is always rebuilt.
                    ' After a removal, df is unchecked and the folder is gone, so nothing is
                    ' created.
                    If df.Checked = True Then
                        CREATE_DESKTOP_SHORTCUT()
                    End If
                End If
            End If

        End If
        ' Pumps pending window messages before the log-off prompt, so the screen is repainted
        ' first.
        My.Application.DoEvents()
        ' Log-off is offered only when the window really closes after a completed run.
        If e.Cancel = False AndAlso (PROGRESO.Value = 100 Or progreso1.Value = 100) AndAlso MsgBox("Debe cerrar sesión para Finalizar. ¿Desea cerrar Ahora?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then
            Call Shell("shutdown -l", AppWinStyle.MinimizedFocus)
        End If
    End Sub
    ''' <summary>
    ''' Earlier panels stay visible underneath later ones, so the step is found by testing from the
    ''' last panel back to the first. For example, on paso3 the panels Paso1, Paso2 and paso3 are
    ''' all visible, and testing paso3 first moves to paso4.
    ''' </summary>
    Private Sub Siguiente_Click(sender As System.Object, e As System.EventArgs) Handles Siguiente.Click

        ' Next on the repair/remove choice starts the chosen run on paso8. Both branches share
        ' that progress panel.
        If paso7.Visible = True Then
            paso8.Visible = True
            paso8.BringToFront()
            Botones.BringToFront()
            ' Removal reuses the repair panel, so its three labels are rewritten before
            ' PROCESOELIMINAR runs.
            If Radioreparar.Checked = True Then
                Call PROCESOREPARAR()
            Else
                p81.Text = "El programa de Instalación eliminará Fructus Caja Registradora."
                p82.Text = "Espere mientras el programa de instalación elimina  Fructus Caja Registradora. Esta operación tardará unos minutos."
                p83.Text = "Eliminando el programa"
                Call PROCESOELIMINAR()
            End If
        Else
            If paso4.Visible = True Then
                paso5.Visible = True
                paso5.BringToFront()
                Botones.BringToFront()
                Call PROCESOINSTALL()
            Else
                If paso3.Visible = True Then
                    paso4.Visible = True
                    paso4.BringToFront()
                    Botones.BringToFront()
                Else
                    ' If the license is not accepted, this test fails and control falls to the
                    ' Paso1 branch, which only shows Paso2 again. The wizard therefore stays on
                    ' the license step.
                    If Paso2.Visible = True And acepto.Checked = True Then
                        paso3.Visible = True
                        paso3.BringToFront()
                        Botones.BringToFront()
                    Else
                        If Paso1.Visible = True Then
                            ' Next is enabled from here on. The two possible second panels both
                            ' send Back to the first screen.
                            If REPARAELIMINA = True Then
                                paso7.Visible = True
                                paso7.BringToFront()
                            Else
                                Paso2.Visible = True
                                Paso2.BringToFront()
                            End If

                            Botones.BringToFront()
                            Atras.Enabled = True
                        Else
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Installs from the setup folder: optional runtimes, the copied "Soft" tree, Start Menu
    ''' entries, optional tools and registry imports. It then switches to the finish panel. Any
    ''' exception that reaches the outer Catch ends the wizard instead.
    ''' </summary>
    Private Sub PROCESOINSTALL()
        ' Setting this first means Closing blocks any close for the rest of the run. Finalizar is
        ' disabled until the end.
        HAINICIADO = True
        CanceFinal.Enabled = False
        Try
            Atras.Visible = False
            Siguiente.Visible = False
            ' Progress steps are fixed at 50, 75 and 100 and do not measure work done. DoEvents
            ' lets the bar repaint between the blocking steps.
            PROGRESO.Value = 50
            My.Application.DoEvents()
            ' Only the x86 package is waited for, so the x64 package starts after it finishes. Any
            ' failure to start either package is ignored.
            If chkruntime.Checked = True Then
                Try
                    Dim instaladorx86 As Process
                    instaladorx86 = Process.Start("msiexec", " /i " & Chr(34) & AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\x86.msi" & Chr(34) & " /quiet")
                    instaladorx86.WaitForExit()
                    Try
                        Process.Start("msiexec", " /i " & Chr(34) & AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\x64.msi" & Chr(34) & " /quiet")
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            End If
            ' Creates the target folder before copying. Errors from this step, unlike those of the
            ' optional tools, go to the outer handler.
            My.Computer.FileSystem.CreateDirectory(RUTASOFTWARE.Text)
                My.Application.DoEvents()
                Try
                    ' Overwrite is True, so existing files are replaced. A failed copy is rethrown
                    ' to the outer handler, which reports the error and closes.
                    My.Computer.FileSystem.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "Soft", RUTASOFTWARE.Text, True)
                    My.Application.DoEvents()
                Catch ex As Exception
                    Throw
                End Try
                Try
                    ' Sets each copied file, and then the root folder, to Archive only. This
                    ' clears flags such as ReadOnly or Hidden that came with the source files, so
                    ' later overwrites are not refused. Failures are ignored.
                    For Each child As String In My.Computer.FileSystem.GetFiles(RUTASOFTWARE.Text, FileIO.SearchOption.SearchAllSubDirectories)
                        FileSystem.SetAttr(child, FileAttribute.Archive)
                    Next
                    FileSystem.SetAttr(RUTASOFTWARE.Text, FileAttribute.Archive)
                Catch ex As Exception

                End Try
                ' The Start Menu subfolder must exist before accesodirectomenu saves shortcuts into
                ' it.
                My.Computer.FileSystem.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Fructus Caja Registradora")
            ' With True, accesodirectomenu writes to the Start Menu folder. The desktop shortcut is
            ' made only in the Closing handler, and only if df is checked.
            accesodirectomenu("Fructus Caja Registradora", RUTASOFTWARE.Text & "\Software\inicio.exe", True, "", "", "", "", "", RUTASOFTWARE.Text & "\Software\")
            ' The manuals shortcut points at a folder, not at an executable. Only this Start Menu
            ' entry depends on the user's choice.
            If chkmanual.Checked = True Then accesodirectomenu("Manuales y Documentación", RUTASOFTWARE.Text & "\Manuales", True, "", "", "", "", "")
            accesowebmenu("VelneDex en Internet", "www.velnedex.example", True, "", "", "", "", "", "")
            ' The Shell calls below pass Wait False, so each installer or registry import is
            ' started and not awaited. The run can reach 100 while those processes are still
            ' running.
            PROGRESO.Value = 75
            If chkcreator.Checked = True Then
                Try
                    ' The installer runs hidden and silently from the SoftGPL folder, with its
                    ' settings file passed as an argument.
                    Shell(AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\PDFCreator-1_2_0_setup.exe /LOADINF=PDFCreator-1_2_0.inf /VERYSILENT ", AppWinStyle.Hide, False, -1)
                Catch ex As Exception

                End Try
                My.Application.DoEvents()
                Try
                    ' REGEDIT /S imports the .REG file silently. The quotes keep the path intact
                    ' when the setup folder contains spaces.
                    Shell("REGEDIT /S  " + Chr(34) + AppDomain.CurrentDomain.BaseDirectory + "SoftGPL\RegistroImpresora.REG" + Chr(34), AppWinStyle.Hide, False, -1)
                Catch ex As Exception

                End Try
                My.Application.DoEvents()
            End If
            If chksumatra.Checked = True Then
                Try
                    Shell(AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\sumatra-pdf.exe /S", AppWinStyle.Hide, False, -1)
                    My.Application.DoEvents()
                Catch ex As Exception

                End Try
            End If
            My.Application.DoEvents()
            Call LLAMAREGISTROSOFFICEMACROS()
            My.Application.DoEvents()
            ' This value is what lets the Closing handler create the desktop shortcut and offer
            ' log-off after an install.
            PROGRESO.Value = 100
            My.Application.DoEvents()
            MsgBox("Proceso realizado Correctamente.", MsgBoxStyle.Information, "Atención")

        Catch ex As Exception
            ' On failure, HAINICIADO is cleared before Close so the Closing handler does not
            ' cancel it. Exit Sub skips the finish-panel switch.
            MsgBox("Ha ocurrido un error durante la instalación.", MsgBoxStyle.Information, "Atención")
            HAINICIADO = False
            Me.Close()
            Exit Sub
        End Try
        My.Application.DoEvents()
        ' All panels up to paso5 are hidden so that paso6 sits alone on top when it is brought to
        ' the front.
        Paso1.Visible = False
        Paso2.Visible = False
        paso3.Visible = False
        paso4.Visible = False
        paso5.Visible = False

        paso6.Visible = True
        paso6.BringToFront()
        PictureBox1.BringToFront()
        Botones.BringToFront()
        CanceFinal.Enabled = True
        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()
    End Sub

    ''' <summary>
    ''' Imports three registry files from the REG folder silently, without waiting. Each import has
    ''' its own Try, so a failed start does not skip the others.
    ''' </summary>
    Private Sub LLAMAREGISTROSOFFICEMACROS()
        Try
            Shell("REGEDIT /S  " + Chr(34) + AppDomain.CurrentDomain.BaseDirectory + "REG\office2003.REG" + Chr(34), AppWinStyle.Hide, False, -1)
        Catch ex As Exception

        End Try
        Try
            Shell("REGEDIT /S  " + Chr(34) + AppDomain.CurrentDomain.BaseDirectory + "REG\office2007.REG" + Chr(34), AppWinStyle.Hide, False, -1)
        Catch ex As Exception

        End Try
        Try
            Shell("REGEDIT /S  " + Chr(34) + AppDomain.CurrentDomain.BaseDirectory + "REG\office2010.REG" + Chr(34), AppWinStyle.Hide, False, -1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the install in best-effort order: program folder, Start Menu folder, desktop links,
    ''' then the tools' uninstallers. Every step has its own Try, and the outer Catch discards
    ''' anything else, so the finish panel always appears.
    ''' </summary>
    Private Sub PROCESOELIMINAR()
        HAINICIADO = True
        CanceFinal.Enabled = False
        Try
            Atras.Visible = False
            Siguiente.Visible = False
            progreso1.Value = 50
            My.Application.DoEvents()
            ' Deleting everything at once means a single locked file can leave the folder in
            ' place. The error is swallowed and the run continues.
            Try
                My.Computer.FileSystem.DeleteDirectory(RUTASOFTWARE.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Application.DoEvents()

            Catch ex As Exception
            End Try
            My.Application.DoEvents()
            Try
                My.Computer.FileSystem.DeleteDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Fructus Caja Registradora", FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Application.DoEvents()
            Catch ex As Exception
            End Try

            Try
                ' Deletes the desktop link files by fixed name. A missing file is ignored through
                ' the empty Catch.
                My.Computer.FileSystem.DeleteFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "/" & "Fructus Caja Registradora" + ".lnk")
            Catch ex As Exception
            End Try

            Try
                My.Computer.FileSystem.DeleteFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "/" & "VelneDex en Internet" + ".url")
            Catch ex As Exception
            End Try

            progreso1.Value = 75
            Try
                ' Uninstallers are started from fixed Program Files paths without waiting. If a
                ' tool was never installed, the start fails and is ignored.
                Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PDFcreator\unins000.exe /verysilent", AppWinStyle.Hide, False, -1)
                My.Application.DoEvents()
            Catch ex As Exception

            End Try
            My.Application.DoEvents()
            Try
                Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\SumatraPDF\Uninstall.exe /S", AppWinStyle.Hide, False, -1)
                My.Application.DoEvents()
            Catch ex As Exception

            End Try
            My.Application.DoEvents()
            ' Reaching 100 here makes the Closing handler offer log-off. The shortcut step there
            ' is skipped because the folder was deleted and df is unchecked.
            progreso1.Value = 100
            My.Application.DoEvents()

        Catch ex As Exception

        End Try
        My.Application.DoEvents()
        paso7.Visible = False
        paso8.Visible = False
        Paso1.Visible = False
        RichTextBox16.Visible = False
        Label6.Text = "Desinstalación Fructus Caja Registradora Finalizada"
        ' Hides and unchecks df so the Closing handler creates no desktop shortcut for a removed
        ' program.
        df.Visible = False
        df.Checked = False
        paso6.Visible = True
        paso6.BringToFront()
        PictureBox1.BringToFront()
        Botones.BringToFront()
        CanceFinal.Enabled = True
        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the copy, attributes, Start Menu shortcuts and registry imports of the install, but
    ''' without runtimes or extra tools. Copy errors are swallowed here, and the outer Catch
    ''' discards the rest, so the finish panel always appears.
    ''' </summary>
    Private Sub PROCESOREPARAR()
        HAINICIADO = True
        CanceFinal.Enabled = False

        Try
            Atras.Visible = False
            Siguiente.Visible = False
            progreso1.Value = 50
            My.Application.DoEvents()
            ' Overwrite True replaces the installed files with the setup copies. Files that exist
            ' only in the install folder are kept.
            Try
                My.Computer.FileSystem.CreateDirectory(RUTASOFTWARE.Text)
                My.Computer.FileSystem.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "Soft", RUTASOFTWARE.Text, True)
                My.Application.DoEvents()
            Catch ex As Exception
            End Try
            Try
                For Each child As String In My.Computer.FileSystem.GetFiles(RUTASOFTWARE.Text, FileIO.SearchOption.SearchAllSubDirectories)
                    FileSystem.SetAttr(child, FileAttribute.Archive)
                Next
                FileSystem.SetAttr(RUTASOFTWARE.Text, FileAttribute.Archive)
            Catch ex As Exception

            End Try
            ' Recreates the Start Menu subfolder in case it was deleted, because accesodirectomenu
            ' saves into it.
            My.Computer.FileSystem.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Fructus Caja Registradora")
            accesodirectomenu("Fructus Caja Registradora", RUTASOFTWARE.Text & "\Software\inicio.exe", True, "", "", "", "", "", RUTASOFTWARE.Text & "\Software\")
            If chkmanual.Checked = True Then accesodirectomenu("Manuales y Documentación", RUTASOFTWARE.Text & "\Manuales", True, "", "", "", "", "")
            accesowebmenu("VelneDex en Internet", "www.velnedex.example", True, "", "", "", "", "", "")
            My.Application.DoEvents()
            Call LLAMAREGISTROSOFFICEMACROS()
            My.Application.DoEvents()
            progreso1.Value = 100
            My.Application.DoEvents()
        Catch ex As Exception

        End Try
        My.Application.DoEvents()
        paso7.Visible = False
        paso8.Visible = False
        Paso1.Visible = False
        RichTextBox16.Visible = False
        Label6.Text = "Fructus Caja Registradora Reparado"
        ' Checked but hidden, so the user cannot opt out. Closing will always recreate the desktop
        ' shortcut after a repair that reached 100.
        df.Visible = False
        df.Checked = True
        paso6.Visible = True
        paso6.BringToFront()
        PictureBox1.BringToFront()
        Botones.BringToFront()
        CanceFinal.Enabled = True
        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()
    End Sub

    Private Sub CanceFinal_Click(sender As System.Object, e As System.EventArgs) Handles CanceFinal.Click

        ' Once a run has started, closing is allowed only after paso6 is shown, and this button is
        ' enabled only at that point.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Hides the most recent visible panel, which reveals the one beneath it. Panels are tested
    ''' from the latest back, just as in Siguiente_Click.
    ''' </summary>
    Private Sub Atras_Click(sender As System.Object, e As System.EventArgs) Handles Atras.Click
        ' The first screen's Next leads to either paso7 or Paso2, so hiding either one returns to
        ' the first screen and disables Back.
        If paso7.Visible = True Then
            paso7.Visible = False
            Atras.Enabled = False
        Else
            If paso4.Visible = True Then
                paso4.Visible = False
            Else
                If paso3.Visible = True Then
                    paso3.Visible = False
                Else
                    If Paso2.Visible = True Then
                        Paso2.Visible = False
                        Atras.Enabled = False
                    Else

                    End If
                End If
            End If

        End If


    End Sub
    ''' <summary>
    ''' Builds a .lnk shortcut, either on the desktop or in strPath_, through the late-bound
    ''' WScript.Shell object. An existing file with the same name is overwritten when saved.
    ''' </summary>
    Private Sub accesodirecto(strLinkName_ As String, strTargetPath_ As String, ByVal blnDesktop_ As Boolean, Optional ByVal strPath_ As String = "", _
    Optional ByVal strArguments_ As String = "",
    Optional ByVal strDescription_ As String = "",
    Optional ByVal strHotKey_ As String = "",
    Optional ByVal strIconLocation_ As String = "",
    Optional ByVal strWorkingDirectory_ As String = "")

        ''blnDesktop_ = False <--- Crear acceso directo en carpeta especificada
        ''blnDesktop_ = True <--- Crear acceso directo en Escritorio
        ''strLinkName_ <--- Valor obligatorio (Nombre del vinculo o acceso directo)
        ''strTargetPath_ <--- Valor Obligatorio (Objetivo accedido)
        ''Valores Opcionales
        ''strPath_ <--- Valor Opcional (Ruta donde se creará el acceso directo, en caso de no agregar valor, se creará)
        '' en la raiz de la unidad C:\
        ''strArguments_ <--- Argumentos pasados para la ejecuación del programa accedido

        Dim objLink As Object
        ' CreateObject binds at run time. If the WScript.Shell COM class is not available, this
        ' throws, and the caller's handler deals with it.
        Dim objShell As Object = CreateObject("WScript.shell")
        ' The desktop path comes from SpecialFolders("Desktop"). When False, strPath_ must point
        ' to an existing folder for Save to succeed.
        If blnDesktop_ Then
            Dim linkCarpeta As Object = objShell.SpecialFolders("Desktop")
            objLink = objShell.CreateShortcut(linkCarpeta & "\" & strLinkName_ & ".lnk")
        Else
            objLink = objShell.CreateShortcut(strPath_ & "\" & strLinkName_ & ".lnk")
        End If
        With objLink
            .Arguments = strArguments_
            .Description = strLinkName_
            .HotKey = strHotKey_
            .TargetPath = strTargetPath_
            ' WindowStyle 1 opens the target in a normal window.
            .WindowStyle = 1
            .WorkingDirectory = strWorkingDirectory_
            ' CreateShortcut only builds the object in memory. The .lnk file is written to disk
            ' only when Save runs.
            .Save()
        End With
    End Sub
    ''' <summary>
    ''' Works like accesodirecto, except that True places the .lnk in the program's Start Menu
    ''' subfolder.
    ''' </summary>
    Private Sub accesodirectomenu(strLinkName_ As String, strTargetPath_ As String, ByVal blnMenuInicio_ As Boolean, Optional ByVal strPath_ As String = "", _
    Optional ByVal strArguments_ As String = "",
    Optional ByVal strDescription_ As String = "",
    Optional ByVal strHotKey_ As String = "",
    Optional ByVal strIconLocation_ As String = "",
    Optional ByVal strWorkingDirectory_ As String = "")

        ''blnMenuInicio_ = False <--- Crear acceso directo en carpeta especificada
        ''blnMenuInicio_ = True <--- Crear acceso directo en el Menú Inicio
        ''strLinkName_ <--- Valor obligatorio (Nombre del vinculo o acceso directo)
        ''strTargetPath_ <--- Valor Obligatorio (Objetivo accedido)
        ''Valores Opcionales
        ''strPath_ <--- Valor Opcional (Ruta donde se creará el acceso directo, en caso de no agregar valor, se creará)
        '' en la raiz de la unidad C:\
        ''strArguments_ <--- Argumentos pasados para la ejecuación del programa accedido

        Dim objLink As Object
        Dim objShell As Object = CreateObject("WScript.shell")
        ' The subfolder is part of the path but is not created here. It must exist before Save, or
        ' the call fails.
        If blnMenuInicio_ Then
            objLink = objShell.CreateShortcut(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Fructus Caja Registradora\" & strLinkName_ & ".lnk")
        Else
            objLink = objShell.CreateShortcut(strPath_ & "\" & strLinkName_ & ".lnk")
        End If
        With objLink
            .Arguments = strArguments_
            .Description = strLinkName_
            .HotKey = strHotKey_
            .TargetPath = strTargetPath_
            .WindowStyle = 1
            .WorkingDirectory = strWorkingDirectory_
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Builds a .url Internet shortcut on the desktop or in strPath_. Only TargetPath is set before
    ''' saving.
    ''' </summary>
    Private Sub accesoweb(strLinkName_ As String, strTargetPath_ As String, ByVal blnDesktop_ As Boolean, Optional ByVal strPath_ As String = "", _
Optional ByVal strArguments_ As String = "",
Optional ByVal strDescription_ As String = "",
Optional ByVal strHotKey_ As String = "",
Optional ByVal strIconLocation_ As String = "",
Optional ByVal strWorkingDirectory_ As String = "")

        Dim objLink As Object
        Dim objShell As Object = CreateObject("WScript.shell")
        If blnDesktop_ Then
            Dim linkCarpeta As Object = objShell.SpecialFolders("Desktop")
            objLink = objShell.CreateShortcut(linkCarpeta & "\" & strLinkName_ & ".url")
        Else
            objLink = objShell.CreateShortcut(strPath_ & "\" & strLinkName_ & ".url")
        End If
        ' For a .url shortcut, the WScript object supports only TargetPath, so no other properties
        ' are set.
        With objLink
            'Objetivo del accceso directo
            .TargetPath = strTargetPath_
            .Save()
        End With
    End Sub
    ''' <summary>
    ''' Called from the Closing handler. The ninth argument sets the shortcut's working directory to
    ''' the program's Software folder.
    ''' </summary>
    Public Sub CREATE_DESKTOP_SHORTCUT()
        accesodirecto("Fructus Caja Registradora", RUTASOFTWARE.Text & "\Software\inicio.exe", True, "", "", "", "", "", RUTASOFTWARE.Text & "\Software\")
    End Sub

    ''' <summary>
    ''' Builds a .url Internet shortcut in the program's Start Menu subfolder when True, or in
    ''' strPath_ when False.
    ''' </summary>
    Private Sub accesowebmenu(strLinkName_ As String, strTargetPath_ As String, ByVal blnMenuInicio_ As Boolean, Optional ByVal strPath_ As String = "", _
    Optional ByVal strArguments_ As String = "",
    Optional ByVal strDescription_ As String = "",
    Optional ByVal strHotKey_ As String = "",
    Optional ByVal strIconLocation_ As String = "",
    Optional ByVal strWorkingDirectory_ As String = "")

        ''blnMenuInicio_ = False <--- Crear acceso directo en carpeta especificada
        ''blnMenuInicio_ = True <--- Crear acceso directo en el Menú Inicio
        ''strLinkName_ <--- Valor obligatorio (Nombre del vinculo o acceso directo)
        ''strTargetPath_ <--- Valor Obligatorio (Objetivo accedido)
        ''Valores Opcionales
        ''strPath_ <--- Valor Opcional (Ruta donde se creará el acceso directo, en caso de no agregar valor, se creará)
        '' en la raiz de la unidad C:\

        Dim objLink As Object
        Dim objShell As Object = CreateObject("WScript.shell")
        ' Shares the Start Menu subfolder with the .lnk shortcuts, so that folder has to exist
        ' before Save.
        If blnMenuInicio_ Then
            objLink = objShell.CreateShortcut(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Fructus Caja Registradora\" & strLinkName_ & ".url")
        Else
            objLink = objShell.CreateShortcut(strPath_ & "\" & strLinkName_ & ".url")
        End If
        With objLink
            'Objetivo del accceso directo
            .TargetPath = strTargetPath_

            'Guardamos el acceso directo
            .Save()
        End With
    End Sub
End Class
