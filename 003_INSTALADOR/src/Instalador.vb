' Drives a step-by-step setup form that installs the program or, when its folder already exists,
' offers repair or removal. Siguiente_Click and Atras_Click move between step panels, and the last
' step click runs Instalar, Reparar or Desinstalar. Those routines copy or delete files on the UI
' thread and call DoEvents so the window can repaint. They share the flags Proceso and Reparado
' and the two progress bars with the closing handler, which blocks closing during a run and, once
' a bar reads 100, creates the chosen desktop shortcuts through the late-bound WScript.Shell COM
' object.
Imports System.IO
Public Class Instalador
    ''' <summary>
    ''' Set in Load when the target folder already exists. It makes the first Siguiente click show
    ''' the repair-or-remove panel paso7 instead of the licence panel Paso2.
    ''' </summary>
    Dim Instalado As Boolean = False
    ''' <summary>
    ''' Set only by Reparar. It makes the closing handler create both utility desktop links even
    ''' though dutil is hidden.
    ''' </summary>
    Dim Reparado As Boolean = False
    ''' <summary>
    ''' Set at the start of Instalar, Reparar and Desinstalar. It is reset to False only on their
    ''' error paths, so that the Me.Close that follows is not cancelled.
    ''' </summary>
    Dim Proceso As Boolean = False
    ''' <summary>
    ''' Runs before the form is shown. All later code reads the install path back from the
    ''' RUTASOFTWARE text box, not from a field.
    ''' </summary>
    Private Sub Instalador_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Application.DoEvents()

        ' The licence text is read from the folder the setup runs from. If that file is missing,
        ' ReadAllText throws from this handler.
        licencia.Text = My.Computer.FileSystem.ReadAllText(System.AppDomain.CurrentDomain.BaseDirectory & "licencia.txt")
        Me.MaximizeBox = False
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles ' Devuelve "C:\Archivos de programa"

        ' This is plain concatenation, so a single separator results only when the special folder
        ' comes back without a trailing backslash.
        path = path + "\VelneDex\TPV"
        RUTASOFTWARE.Text = path
        ' Only the folder's existence is tested, not its contents, so an empty leftover folder
        ' also counts as installed.
        If My.Computer.FileSystem.DirectoryExists(RUTASOFTWARE.Text) Then
            Instalado = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the Closing event, whose CancelEventArgs lets the handler keep the form open by
    ''' setting e.Cancel.
    ''' </summary>
    Private Sub Instalador_FormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Blocks closing while Instalar, Reparar or Desinstalar is running. Once Paso6 is shown,
        ' closing is allowed again.
        If Proceso = True And Paso6.Visible = False Then
            e.Cancel = True
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(RUTASOFTWARE.Text) Then

            ' A bar at 100 means the routine reached its end. On the error paths the bar stops at
            ' 50 or 75, so no shortcut is made. After Desinstalar the folder is gone, so the outer
            ' test already fails.
            If PROGRESO.Value = 100 Or progreso1.Value = 100 Then

                If df.Checked = True Then
                    CreateShortcut("Jalritix TPV Comercios", RUTASOFTWARE.Text & "\inicio.exe", True, , , , , , RUTASOFTWARE.Text)
                End If

                ' dutil is hidden when chkutil was unticked during install, and Reparar also hides
                ' it. After a repair this branch is therefore skipped, and the Reparado branch
                ' below writes the same two links instead.
                If dutil.Checked = True And dutil.Visible = True Then
                    CreateShortcut("Restaurar Copias de Seguridad", RUTASOFTWARE.Text & "\RestaurarCopias.exe", True, , , , , , RUTASOFTWARE.Text)
                    CreateShortcut("Importar Artículos", RUTASOFTWARE.Text & "\ImportarArticulos.exe", True, , , , , , RUTASOFTWARE.Text)
                End If

                If dfs.Checked = True Then
                    CREATE_DESKTOP_SHORTCUT_url("VelneDex en Internet", "www.proveedor-tpv.example", True)
                End If
                ' Reparar also leaves df and dfs ticked, so closing after a repair writes all four
                ' desktop links.
                If Reparado = True Then
                    CreateShortcut("Restaurar Copias de Seguridad", RUTASOFTWARE.Text & "\RestaurarCopias.exe", True, , , , , , RUTASOFTWARE.Text)
                    CreateShortcut("Importar Artículos", RUTASOFTWARE.Text & "\ImportarArticulos.exe", True, , , , , , RUTASOFTWARE.Text)
                End If

            End If
        End If
        My.Application.DoEvents()
        ' Asked on every close that was not cancelled, including a close from the first step. Yes
        ' logs the user off through shutdown -l.
        If MsgBox("Debe cerrar sesión para Finalizar. ¿Desea cerrar Ahora?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then Shell("shutdown -l")
    End Sub


    ''' <summary>
    ''' Earlier step panels stay visible when a later one is brought to front, so the checks run
    ''' from the last step back to the first. If Paso1 were tested first, it would always match and
    ''' the wizard would never advance.
    ''' </summary>
    Private Sub Siguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Siguiente.Click

        ' paso7 appears only when the folder existed at load, so this branch handles repair or
        ' removal and never a fresh install.
        If paso7.Visible = True Then
            paso8.Visible = True
            paso8.BringToFront()
            Botones.BringToFront()
            If Radioreparar.Checked = True Then
                Reparar()
            Else
                p81.Text = "El programa de Instalación eliminará Jalritix TPV Comercios."
                p82.Text = "Espere mientras el programa de instalación elimina Jalritix TPV Comercios. Esta operación tardará unos minutos."
                p83.Text = "Eliminando el programa"

                Desinstalar()
            End If
            Exit Sub
        End If
        ' Leaving paso4 starts the install itself, which runs synchronously inside this click
        ' handler.
        If paso4.Visible = True Then
            paso5.Visible = True
            paso5.BringToFront()
            Botones.BringToFront()

            Instalar()

            Exit Sub
        End If
        If paso3.Visible = True Then
            paso4.Visible = True
            paso4.BringToFront()
            Botones.BringToFront()
            Exit Sub
        End If
        ' Without acepto ticked, this test fails and the click falls through to the Paso1 branch.
        ' That branch shows Paso2 again, so the wizard does not move on.
        If Paso2.Visible = True And acepto.Checked = True Then
            paso3.Visible = True
            paso3.BringToFront()
            Botones.BringToFront()
            Exit Sub
        End If
        If Paso1.Visible = True Then

            ' Example: with the folder present at load, the first click shows paso7 and the next
            ' runs Reparar or Desinstalar, skipping Paso2 to paso4.
            If Instalado = True Then
                paso7.Visible = True
                paso7.BringToFront()

            Else
                Paso2.Visible = True
                Paso2.BringToFront()
            End If
            Botones.BringToFront()
            ' Enabled here because Atras_Click disables it again when the user steps back to the
            ' first panel.
            Atras.Enabled = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Each optional step swallows its own errors and the install carries on. Only a failed copy of
    ''' Soft and errors outside those inner Try blocks end the run.
    ''' </summary>
    Private Sub Instalar()
        ' From this point the closing handler refuses to close until Paso6 is shown or an error
        ' path resets this flag.
        Proceso = True

        ' The path is upper-cased, but Windows paths are case-insensitive, so the file addressed
        ' below is the same.
        Dim systemFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.System).ToUpper()
        ' Disabled so the user cannot close the form mid-run. It is re-enabled as Finalizar at the
        ' end.
        CanceFinal.Enabled = False


        Try

            Atras.Visible = False
            Siguiente.Visible = False

            'Refresco de pantalla
            PROGRESO.Value = 50
            ' The whole install runs on the UI thread, so DoEvents is what lets the progress bar
            ' repaint between steps.
            My.Application.DoEvents()
            'FIN REFRESCO DE PANTALLA

            If chkruntime.Checked Then
                Try

                    Dim instalacion As System.Diagnostics.Process

                    ' The first package runs quietly and is waited for. The second is started
                    ' without waiting, inside its own Try, so its failure is ignored. If starting
                    ' the first one throws, the second is never attempted.
                    instalacion = Process.Start("msiexec", " /i """ & AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\x86.msi"" /quiet")
                    instalacion.WaitForExit()
                    Try

                        Process.Start("msiexec", " /i """ & AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\x64.msi"" /quiet")
                    Catch ex3 As Exception
                    End Try

                Catch ex As Exception

                End Try
            End If


            My.Computer.FileSystem.CreateDirectory(RUTASOFTWARE.Text)

            My.Application.DoEvents()

            Try
                ' Overwrites existing files. A failed copy ends the run with the error message.
                My.Computer.FileSystem.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "Soft", RUTASOFTWARE.Text, True)

                My.Application.DoEvents()
            Catch ex As Exception
                ' Rethrows to the outer Catch, which shows the error message, clears Proceso and
                ' closes the form, ending the install.
                Throw
            End Try
            Try

                ' SetAttr replaces the whole attribute set, so every copied file ends up with only
                ' the archive attribute. Any read-only or hidden flag carried over from the source
                ' is cleared.
                For Each file As String In My.Computer.FileSystem.GetFiles(RUTASOFTWARE.Text, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttr(file, vbArchive)
                Next
                SetAttr(RUTASOFTWARE.Text, vbArchive)

            Catch ex As Exception

            End Try

            Try
                ' Creates a file holding "0" in the system folder only if none exists there. Any
                ' failure here, such as missing rights, is swallowed.
                If Not My.Computer.FileSystem.FileExists(systemFolder & "\yv12vfx86.dll") Then

                    Dim fs As System.IO.FileStream = System.IO.File.Create(systemFolder & "\yv12vfx86.dll")

                    fs.Close()
                    My.Application.DoEvents()
                    My.Computer.FileSystem.WriteAllText(systemFolder & "\yv12vfx86.dll", "0", True)
                End If
            Catch ex As Exception
            End Try


            My.Application.DoEvents()

            ' Unlike the steps around it, this copy and start are not in their own Try, so a
            ' failure here ends the whole install through the outer Catch. The batch file is
            ' started hidden and not waited for.
            If Dispongo.Checked = False Then
                FileCopy(AppDomain.CurrentDomain.BaseDirectory & "Soft\InicioServidor.bat", Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "/Inicio Servidor Jalritix TPV Comercios.bat")
                Shell(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Inicio Servidor Jalritix TPV Comercios.bat", AppWinStyle.Hide, False)
            End If
            My.Application.DoEvents()
            ' The folder must exist before CreateStartMenuShortcut saves links into it.
            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Jalritix TPV Comercios")
            ' Each call saves a .lnk under a fixed name, so running the install again replaces the
            ' links instead of adding copies.
            CreateStartMenuShortcut("Jalritix TPV Comercios", RUTASOFTWARE.Text & "\inicio.exe", True, , , , , , RUTASOFTWARE.Text)
            If chkutil.Checked = True Then

                CreateStartMenuShortcut("Restaurar Copias de Seguridad", RUTASOFTWARE.Text & "\RestaurarCopias.exe", True, , , , , , RUTASOFTWARE.Text)
                CreateStartMenuShortcut("Importar Artículos", RUTASOFTWARE.Text & "\ImportarArticulos.exe", True, , , , , , RUTASOFTWARE.Text)
            End If
            If chkmanual.Checked = True Then

                ' The target is the manuals folder itself, so this link opens that folder. No
                ' working directory is passed.
                CreateStartMenuShortcut("Manuales y Documentación", RUTASOFTWARE.Text & "\Manuales", True, , , , , , )

            End If

            CreateStartMenuShortcut_url("VelneDex en Internet", "www.proveedor-tpv.example", True, , , , , , )
            ' A failure after this point leaves the bar at 75, not 100, so the closing handler
            ' still skips the desktop shortcuts.
            PROGRESO.Value = 75

            ' Shell without Wait returns at once, so the .REG import below can start while this
            ' setup is still running.
            If chkcreator.Checked Then
                Try
                    Shell(System.AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\PDFCreator-1_2_0_setup.exe /LOADINF=PDFCreator-1_2_0.inf /VERYSILENT ", AppWinStyle.Hide, False)
                Catch ex As Exception

                End Try
                My.Application.DoEvents()
                Try
                    Shell("REGEDIT /S  """ & System.AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\RegistroImpresora.REG""", AppWinStyle.Hide)
                Catch ex As Exception
                End Try
                My.Application.DoEvents()
            End If
            My.Application.DoEvents()

            If chksumatra.Checked Then
                Try
                    Shell(System.AppDomain.CurrentDomain.BaseDirectory & "SoftGPL\sumatra-pdf.exe /S", AppWinStyle.Hide, False)
                    My.Application.DoEvents()
                Catch ex As Exception
                End Try
            End If

            My.Application.DoEvents()
            ' Imports the three registry files. Reparar calls the same routine.
            Regedit_Report()
            My.Application.DoEvents()
            ' The closing handler checks for this value before writing desktop shortcuts.
            PROGRESO.Value = 100

            My.Application.DoEvents()
            MsgBox("Proceso realizado Correctamente.", MsgBoxStyle.Information, "Atención")
        Catch ex As Exception
            MsgBox("Ha ocurrido un error durante la instalación.", MsgBoxStyle.Information, "Atención")
            Proceso = False
            Me.Close()
            Exit Sub
        End Try
        My.Application.DoEvents()
        ' Earlier panels were left visible during navigation, so they are hidden here before the
        ' finish panel is shown.
        Paso1.Visible = False
        Paso2.Visible = False
        paso3.Visible = False
        paso4.Visible = False
        paso5.Visible = False
        Paso6.Visible = True
        Paso6.BringToFront()
        ' The closing handler creates the utility desktop links only when dutil is both ticked and
        ' visible. Hiding it here leaves them out when the start menu utilities were not chosen.
        If chkutil.Checked = False Then
            dutil.Visible = False
        End If
        PictureBox1.BringToFront()
        Botones.BringToFront()
        ' Clicking this button now closes the form, and the closing handler then writes the ticked
        ' desktop shortcuts.
        CanceFinal.Enabled = True
        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()
    End Sub
    ''' <summary>
    ''' Imports three .REG files from the REG folder beside the setup, using regedit /S so no
    ''' confirmation appears. Each Shell call starts regedit without waiting and sits in its own
    ''' Try, so failing to start one does not stop the others. Errors inside regedit itself are not
    ''' reported back.
    ''' </summary>
    Private Sub Regedit_Report()
        Try
            Shell("REGEDIT /S  """ & System.AppDomain.CurrentDomain.BaseDirectory & "REG\office2003.REG""", AppWinStyle.Hide)

        Catch ex As Exception
         
        End Try
        Try
            Shell("REGEDIT /S  """ & System.AppDomain.CurrentDomain.BaseDirectory & "REG\office2007.REG""", AppWinStyle.Hide)

        Catch ex As Exception
        End Try
        Try
            Shell("REGEDIT /S  """ & System.AppDomain.CurrentDomain.BaseDirectory & "REG\office2010.REG""", AppWinStyle.Hide)


        Catch ex As Exception
            
        End Try
    End Sub
    ''' <summary>
    ''' Each delete has its own Try, so a missing item does not stop the others. A program folder
    ''' that can't be deleted ends the run with the error message.
    ''' </summary>
    Private Sub Desinstalar()
        ' Follows the same flag protocol as Instalar: set now, and cleared only on the error path
        ' before Me.Close.
        Proceso = True


        CanceFinal.Enabled = False

        Try

            Atras.Visible = False
            Siguiente.Visible = False

            'Refresco de pantalla
            progreso1.Value = 50
            My.Application.DoEvents()
            'FIN REFRESCO DE PANTALLA


            Try
                ' Removes the program folder and everything in it. This is the only step whose
                ' failure is rethrown and ends the removal.
                My.Computer.FileSystem.DeleteDirectory(RUTASOFTWARE.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Application.DoEvents()
            Catch ex As Exception
                Throw
            End Try

            My.Application.DoEvents()

            Try
                ' The startup, start menu and desktop items are each deleted in their own Try. A
                ' link that was never created throws and is simply skipped.
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Inicio Servidor Jalritix TPV Comercios.bat")
            Catch ex As Exception
            End Try

            Try

                My.Computer.FileSystem.DeleteDirectory(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Jalritix TPV Comercios", FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Application.DoEvents()


            Catch ex As Exception
            End Try

            Try
                ' These names and extensions match what the closing handler writes to the desktop:
                ' three .lnk links and one .url link.
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/Jalritix TPV Comercios.lnk")
            Catch ex As Exception
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/Restaurar Copias de Seguridad.lnk")
            Catch ex As Exception
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/Importar Artículos.lnk")
            Catch ex As Exception
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/VelneDex en Internet.url")
            Catch ex As Exception
            End Try

            '*************** FIN DESINSTALACION DEL SOFTWARE

            progreso1.Value = 75
            Try
                ' The bundled tools' uninstallers are started hidden from their default Program
                ' Files folders and are not waited for. If one is absent, Shell throws and that
                ' step is skipped.
                Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\PDFcreator\unins000.exe /verysilent", AppWinStyle.Hide)
                My.Application.DoEvents()
            Catch ex As Exception
            End Try
            My.Application.DoEvents()
            Try
                Shell(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\SumatraPDF\Uninstall.exe /S", AppWinStyle.Hide)
                My.Application.DoEvents()
            Catch ex As Exception
            End Try

            My.Application.DoEvents()
            progreso1.Value = 100

            My.Application.DoEvents()


        Catch ex As Exception
            MsgBox("Ha ocurrido un error durante la desinstalación.", MsgBoxStyle.Information, "Atención")
            Proceso = False
            Me.Close()
            Exit Sub
        End Try

        My.Application.DoEvents()


        ' The desktop shortcut boxes are unticked and hidden. With the program folder gone, the
        ' closing handler would create nothing anyway.
        paso7.Visible = False
        paso8.Visible = False
        Paso1.Visible = False
        RichTextBox16.Visible = False
        Label6.Text = "Desinstalación Jalritix TPV Comercios Finalizada"
        df.Visible = False
        dfs.Visible = False
        dutil.Visible = False
        df.Checked = False
        dfs.Checked = False
        dutil.Checked = False

        Paso6.Visible = True
        Paso6.BringToFront()

        If chkutil.Checked = False Then
            dutil.Visible = False
        End If

        PictureBox1.BringToFront()

        Botones.BringToFront()
        CanceFinal.Enabled = True

        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()

    End Sub
    ''' <summary>
    ''' Repairs in place by copying the files again over the existing folder and rebuilding the
    ''' start menu links. It does not run the runtime packages or bundled tool installers that
    ''' Instalar can run. Setting Reparado here makes the closing handler rebuild the desktop links.
    ''' </summary>
    Private Sub Reparar()
        Reparado = True
        Proceso = True

        CanceFinal.Enabled = False


        Try

            Atras.Visible = False
            Siguiente.Visible = False

            'Refresco de pantalla
            progreso1.Value = 50
            My.Application.DoEvents()
            'FIN REFRESCO DE PANTALLA


            Try


                ' CreateDirectory does nothing when the folder exists, so this also covers a
                ' folder removed by hand after the form loaded.
                My.Computer.FileSystem.CreateDirectory(RUTASOFTWARE.Text)

                ' Overwrite is True, so every file from Soft replaces the installed copy. Files
                ' that exist only in the installed folder are left in place.
                My.Computer.FileSystem.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory & "Soft", RUTASOFTWARE.Text, True)

                My.Application.DoEvents()
            Catch ex As Exception
                Throw
            End Try

            Try

                ' The same attribute reset as in Instalar, with failures swallowed.
                For Each file As String In My.Computer.FileSystem.GetFiles(RUTASOFTWARE.Text, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttr(file, vbArchive)
                Next
                SetAttr(RUTASOFTWARE.Text, vbArchive)

            Catch ex As Exception

            End Try

            Try
                ' Here the startup batch file depends on whether a T: drive root exists, not on
                ' the Dispongo box used by Instalar. Failures are swallowed.
                If Not My.Computer.FileSystem.DirectoryExists("T:\") Then
                    FileCopy(AppDomain.CurrentDomain.BaseDirectory & "Soft\InicioServidor.bat", Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "/Inicio Servidor Jalritix TPV Comercios.bat")
                    Shell(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Inicio Servidor Jalritix TPV Comercios.bat", AppWinStyle.Hide, False)
                End If
            Catch ex As Exception

            End Try


            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Jalritix TPV Comercios")

            CreateStartMenuShortcut("Jalritix TPV Comercios", RUTASOFTWARE.Text & "\inicio.exe", True, , , , , , RUTASOFTWARE.Text)


            ' chkutil and chkmanual are read as they stand, since nothing on the repair path in
            ' this file changes them.
            If chkutil.Checked = True Then
                CreateStartMenuShortcut("Restaurar Copias de Seguridad", RUTASOFTWARE.Text & "\RestaurarCopias.exe", True, , , , , , RUTASOFTWARE.Text)
                CreateStartMenuShortcut("Importar Artículos", RUTASOFTWARE.Text & "\ImportarArticulos.exe", True, , , , , , RUTASOFTWARE.Text)
            End If
            If chkmanual.Checked = True Then

                CreateStartMenuShortcut("Manuales y Documentación", RUTASOFTWARE.Text & "\Manuales", True, , , , , , )

            End If

            CreateStartMenuShortcut_url("VelneDex en Internet", "www.proveedor-tpv.example", True, , , , , , )
            My.Application.DoEvents()
            Regedit_Report()
            My.Application.DoEvents()
            progreso1.Value = 100


            My.Application.DoEvents()


        Catch ex As Exception
            MsgBox("Ha ocurrido un error durante la reparación.", MsgBoxStyle.Information, "Atención")
            Proceso = False
            Me.Close()
            Exit Sub
        End Try
        My.Application.DoEvents()

        paso7.Visible = False
        paso8.Visible = False
        Paso1.Visible = False
        RichTextBox16.Visible = False
        Label6.Text = "Jalritix TPV Comercios Reparado"
        df.Visible = False
        dfs.Visible = False
        dutil.Visible = False
        ' These boxes are ticked but hidden, so the user cannot untick them before the closing
        ' handler reads them.
        df.Checked = True
        dfs.Checked = True
        dutil.Checked = True

        Paso6.Visible = True
        Paso6.BringToFront()

        If chkutil.Checked = False Then
            dutil.Visible = False
        End If

        PictureBox1.BringToFront()

        Botones.BringToFront()
        CanceFinal.Enabled = True

        CanceFinal.Text = "Finalizar"
        CanceFinal.Focus()

    End Sub


    ''' <summary>
    ''' Closing goes through the closing handler, which would cancel it during a run. The button is
    ''' disabled during that time anyway.
    ''' </summary>
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanceFinal.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides only the topmost step, which reveals the panel underneath because earlier panels stay
    ''' visible. Atras is disabled once the user is back on the first panel.
    ''' </summary>
    Private Sub Atras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Atras.Click

        ' The way back from paso7 leads straight to Paso1, because paso7 was shown directly from
        ' it.
        If paso7.Visible = True Then
            paso7.Visible = False
            Atras.Enabled = False

            Exit Sub
        End If
        If paso4.Visible = True Then
            paso4.Visible = False

            Exit Sub
        End If
        If paso3.Visible = True Then
            paso3.Visible = False

            Exit Sub
        End If
        If Paso2.Visible = True Then

            Paso2.Visible = False
            Atras.Enabled = False
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Builds a .lnk through WScript.Shell. With Desktop True the link goes to the current user's
    ''' desktop and RutaAcceso is ignored; otherwise it goes into RutaAcceso. Description and Icon
    ''' are unused, and the shortcut name becomes the description.
    ''' </summary>
    Private Sub CreateShortcut(ByVal NameShortcut As String, ByVal Target As String, ByVal Desktop As Boolean, Optional ByVal RutaAcceso As String = "", Optional ByVal Arguments As String = "", Optional ByVal Description As String = "", Optional ByVal HotKey As String = "", Optional ByVal Icon As String = "", Optional ByVal WorkingDirectory As String = "")
        ' Late binding on Object needs Option Strict Off. Every member below is resolved at run
        ' time, so a misspelt member fails only when the call runs.
        Dim WshShell As Object = CreateObject("WScript.shell")
        Dim link As Object

        If Desktop = True Then
            Dim escritorio As Object = WshShell.SpecialFolders("Desktop")
            link = WshShell.CreateShortcut(escritorio & "\" & NameShortcut & ".lnk")
        Else
            link = WshShell.CreateShortcut(RutaAcceso & "\" & NameShortcut & ".lnk")
        End If

        With link
            .Arguments = Arguments
            .Description = NameShortcut
            .HotKey = HotKey
            .TargetPath = Target
            ' WindowStyle 1 opens the target in a normal window.
            .WindowStyle = 1
            .WorkingDirectory = WorkingDirectory
            ' Nothing is written to disk until Save, which replaces any existing link at the same
            ' path.
            .Save()
        End With

    End Sub
    ''' <summary>
    ''' StartMenu True places the link in the start menu program folder.
    ''' </summary>
    Private Sub CreateStartMenuShortcut(ByVal NameShortcut As String, ByVal Target As String, ByVal StartMenu As Boolean, Optional ByVal RutaAcceso As String = "", Optional ByVal Arguments As String = "", Optional ByVal Description As String = "", Optional ByVal HotKey As String = "", Optional ByVal Icon As String = "", Optional ByVal WorkingDirectory As String = "")
        ' Matches CreateShortcut except for the folder. The start menu path is built the same way
        ' as the folder Desinstalar deletes, so every link made here is removed with it.
        Dim WshShell As Object = CreateObject("WScript.shell")
        Dim link As Object
        If StartMenu = True Then
            link = WshShell.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Jalritix TPV Comercios\" & NameShortcut & ".lnk")

        Else
            link = WshShell.CreateShortcut(RutaAcceso & "\" & NameShortcut & ".lnk")
        End If

        With link
            .Arguments = Arguments
            .Description = NameShortcut
            .HotKey = HotKey
            .TargetPath = Target
            .WindowStyle = 1
            .WorkingDirectory = WorkingDirectory
            .Save()
        End With
    End Sub
    ''' <summary>
    ''' Writes an internet shortcut. The .url extension makes WScript.Shell return a URL shortcut
    ''' that has only TargetPath, so every optional argument except RutaAcceso is ignored.
    ''' </summary>
    Private Sub CREATE_DESKTOP_SHORTCUT_url(ByVal NameShortcut As String, ByVal Target As String, ByVal Desktop As Boolean, Optional ByVal RutaAcceso As String = "", Optional ByVal Arguments As String = "", Optional ByVal Description As String = "", Optional ByVal HotKey As String = "", Optional ByVal Icon As String = "", Optional ByVal WorkingDirectory As String = "")
        Dim WshShell As Object = CreateObject("WScript.shell")
        Dim link As Object
        If Desktop = True Then
            Dim escritorio As Object = WshShell.SpecialFolders("Desktop")
            link = WshShell.CreateShortcut(escritorio & "\" & NameShortcut & ".url")


        Else
            link = WshShell.CreateShortcut(RutaAcceso & "\" & NameShortcut & ".url")
        End If

        With link

            ' The target has no scheme prefix and is stored exactly as given.
            .TargetPath = Target
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Like CreateStartMenuShortcut, StartMenu True writes into the start menu program folder.
    ''' </summary>
    Private Sub CreateStartMenuShortcut_url(ByVal NameShortcut As String, ByVal Target As String, ByVal StartMenu As Boolean, Optional ByVal RutaAcceso As String = "", Optional ByVal Arguments As String = "", Optional ByVal Description As String = "", Optional ByVal HotKey As String = "", Optional ByVal Icon As String = "", Optional ByVal WorkingDirectory As String = "")
        ' Differs from CREATE_DESKTOP_SHORTCUT_url only in the folder used when the flag is True.
        Dim WshShell As Object = CreateObject("WScript.shell")
        Dim link As Object

        If StartMenu = True Then

            ' Because the link sits in the program's start menu folder, Desinstalar removes it
            ' together with that folder.
            link = WshShell.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Jalritix TPV Comercios\" & NameShortcut & ".url")


        Else
            link = WshShell.CreateShortcut(RutaAcceso & "\" & NameShortcut & ".url")
        End If

        With link
            
            .TargetPath = Target
            .Save()
        End With
    End Sub

End Class
