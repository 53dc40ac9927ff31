Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the real Instalador on a Soft folder made beside the exe. Under Mono (MONO_IOMAP=all)
''' the install folder is /opt/VelneDex/TPV and the Startup and Start Menu files land at the root.
''' Every message box is answered No, so the log-off question never logs off.
''' </summary>
Public Class InstaladorTests
    Implements IDisposable

    ''' <summary>
    ''' The install folder the program uses under Mono's path mapping. Tests create or check it
    ''' directly.
    ''' </summary>
    Const Ruta As String = "/opt/VelneDex/TPV"
    Const Menu As String = "/Jalritix TPV Comercios"
    Const Lote As String = "/Inicio Servidor Jalritix TPV Comercios.bat"
    ''' <summary>
    ''' Both texts are compared exactly with what Reloj_Tick collects, so any change in the
    ''' program's wording fails the tests.
    ''' </summary>
    Const Pregunta As String = "Debe cerrar sesión para Finalizar. ¿Desea cerrar Ahora?"
    Const Hecho As String = "Proceso realizado Correctamente."
    ''' <summary>
    ''' EnEscritorio reports these desktop shortcuts in this same order.
    ''' </summary>
    ReadOnly Accesos() As String = {"Jalritix TPV Comercios.lnk", "Restaurar Copias de Seguridad.lnk", "Importar Artículos.lnk", "VelneDex en Internet.url"}
    ''' <summary>
    ''' Set after Fijar, so it always ends in "/" and paths can be joined to it with "&amp;".
    ''' </summary>
    ReadOnly Base As String
    ReadOnly Escritorio As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    ''' <summary>
    ''' Recorded at construction, so Dispose removes the Desktop folder only when the test run
    ''' created it.
    ''' </summary>
    ReadOnly HabiaEscritorio As Boolean = Directory.Exists(Escritorio)
    ReadOnly Mensajes As New List(Of String)
    ''' <summary>
    ''' Reloj_Tick is bound through Handles. The timer ticks only while a message loop runs, such as
    ''' the one inside a modal box.
    ''' </summary>
    WithEvents Reloj As New Timer With {.Interval = 100}

    Public Sub New()
        ' The test host names the base folder without the closing "/" that a started exe has.
        If Not AppDomain.CurrentDomain.BaseDirectory.EndsWith("/") Then Fijar(AppDomain.CurrentDomain.BaseDirectory & "/")
        Base = AppDomain.CurrentDomain.BaseDirectory
        ' ThrowException makes a UI-thread exception leave PerformClick and fail the test, instead
        ' of opening an error dialog.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        ' The stand-ins of msiexec, REGEDIT and shutdown come first on PATH.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Base & "../../../../../stubs/bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Creating Soft/Manuales also creates Soft, the tree the installer copies.
        Directory.CreateDirectory(Base & "Soft/Manuales")
        ' The install tests read the text "programa" back to prove the file was copied.
        File.WriteAllText(Base & "Soft/inicio.exe", "programa")
        ' The script only touches the file "servidor" beside the exe, and Arrancado waits for that
        ' file.
        File.WriteAllText(Base & "Soft/InicioServidor.bat", "#!/bin/sh" & vbLf & "touch '" & Base & "servidor'" & vbLf)
        ' WaitForExit makes sure the execute bit is set before any test starts the batch.
        Process.Start("chmod", "+x """ & Base & "Soft/InicioServidor.bat""").WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
        ' Only folders that exist are deleted. File.Delete below needs no such check, because a
        ' missing file does not throw.
        For Each d In {"/opt/VelneDex", Menu, Base & "Soft", Base & "con espacio"}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        For Each a In {Lote, "/yv12vfx86.dll", Base & "servidor"}
            File.Delete(a)
        Next
        If Directory.Exists(Escritorio) Then
            For Each n In Accesos
                File.Delete(Path.Combine(Escritorio, n))
            Next
            If Not HabiaEscritorio Then Directory.Delete(Escritorio)
        End If
    End Sub

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        ' ToArray takes a snapshot, because answering a box closes it and changes OpenForms during
        ' the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' DialogResult None skips boxes already answered on an earlier tick, so each message
            ' is recorded once.
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Mensajes.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                ' Setting DialogResult on the modal box closes it and makes it return No.
                f.DialogResult = DialogResult.No
            End If
        Next
    End Sub

    ' The folder the program takes for the one of its exe.
    Private Sub Fijar(carpeta As String)
        Dim Dominio = AppDomain.CurrentDomain
        ' ApplicationBase is reached by reflection through a non-public property and assigned
        ' late-bound on the returned Object; BaseDirectory then reports this folder.
        Dominio.GetType().GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dominio).ApplicationBase = carpeta
    End Sub

    Private Function Abrir() As Instalador
        Dim f As New Instalador
        f.Show()
        ' The timer starts right after Show, so it is running before any click can open a modal
        ' box.
        Reloj.Start()
        Return f
    End Function

    ''' <summary>
    ''' Siguiente through the licence (accepted), the components and the path page, then Instalar.
    ''' </summary>
    Private Sub Instalar(f As Instalador)
        ' acepto must be checked before the next click, or Siguiente stays on the licence page.
        f.Siguiente.PerformClick()
        f.acepto.Checked = True
        ' The last click runs the install and returns only after Reloj_Tick has answered its final
        ' message box.
        For i = 1 To 3
            f.Siguiente.PerformClick()
        Next
    End Sub

    Private Function Nombres(carpeta As String) As String()
        ' Sorting makes the comparison with an expected array independent of directory order.
        Return Directory.GetFiles(carpeta).Select(Function(a) Path.GetFileName(a)).OrderBy(Function(a) a).ToArray()
    End Function

    Private Function EnEscritorio() As Boolean()
        ' One Boolean per Accesos entry in the same order, for example {True, False, False, True}.
        Return Accesos.Select(Function(n) File.Exists(Path.Combine(Escritorio, n))).ToArray()
    End Function

    ' The server batch is started without waiting: it leaves the file "servidor" beside the exe.
    Private Function Arrancado() As Boolean
        ' The loop polls up to 50 times at 100 ms, so it waits about 5 s.
        For i = 1 To 50
            If File.Exists(Base & "servidor") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub LoadLeeLaLicenciaYVeLaCarpetaInstalada()
        ' With this folder present, a single Siguiente leads to paso7, unlike the licence path in
        ' the next test.
        Directory.CreateDirectory(Ruta)
        Dim f = Abrir()
        Assert.Equal(File.ReadAllText(Base & "licencia.txt"), f.licencia.Text)
        ' The expected text is exactly what the program shows, with backslashes after /opt.
        Assert.Equal("/opt\VelneDex\TPV", f.RUTASOFTWARE.Text)
        f.Siguiente.PerformClick()
        Assert.True(f.paso7.Visible)
        f.CanceFinal.PerformClick()
        ' Cancelling at paso7 asks only the log-off question, which the tick answers No.
        Assert.Equal({Pregunta}, Mensajes)
    End Sub

    <Fact>
    Public Sub SiguienteRecorreLosPasosYSinAceptoNoPasaDeLaLicencia()
        Dim f = Abrir()
        f.Siguiente.PerformClick()
        Assert.True(f.Paso2.Visible AndAlso f.Atras.Enabled)
        f.Siguiente.PerformClick()
        ' acepto is still unchecked, so this click must not reach paso3.
        Assert.False(f.paso3.Visible)
        f.acepto.Checked = True
        f.Siguiente.PerformClick()
        f.Siguiente.PerformClick()
        Assert.True(f.paso4.Visible)
        f.Atras.PerformClick()
        Assert.False(f.paso4.Visible)
        Assert.True(f.paso3.Visible)
        f.CanceFinal.PerformClick()
        ' Cancelling before the install leaves no install folder.
        Assert.False(Directory.Exists(Ruta))
    End Sub

    <Fact>
    Public Sub InstalarCopiaSoftColocaYArrancaElLoteYCreaElMenu()
        ' The source file is marked ReadOnly; the copy in Ruta must not keep the flag.
        File.SetAttributes(Base & "Soft/inicio.exe", FileAttributes.ReadOnly)
        Dim f = Abrir()
        Instalar(f)
        Assert.Equal({Hecho}, Mensajes)
        Assert.True(f.paso6.Visible)
        Assert.Equal("programa", File.ReadAllText(Ruta & "/inicio.exe"))
        Assert.False(File.GetAttributes(Ruta & "/inicio.exe").HasFlag(FileAttributes.ReadOnly))
        Assert.True(File.Exists("/yv12vfx86.dll"))
        ' AndAlso means Arrancado waits only when the batch exists.
        Assert.True(File.Exists(Lote) AndAlso Arrancado())
        ' The menu holds five entries, one more than Accesos, because the manuals link goes only
        ' to the menu.
        Assert.Equal({"Importar Artículos.lnk", "Jalritix TPV Comercios.lnk", "Manuales y Documentación.lnk", "Restaurar Copias de Seguridad.lnk", "VelneDex en Internet.url"}, Nombres(Menu))
        ' The shortcut is saved as text lines, so TargetPath can be matched as a substring.
        Assert.Contains("TargetPath=/opt\VelneDex\TPV\inicio.exe", File.ReadAllText(Menu & "/Jalritix TPV Comercios.lnk"))
        f.CanceFinal.PerformClick()
    End Sub

    <Fact>
    Public Sub ConUnidadTYSinUtilidadesNiManualesNoHayLoteNiSusAccesos()
        Dim f = Abrir()
        ' Dispongo is checked and chkutil and chkmanual are cleared; this yields no batch and only
        ' two menu entries.
        f.Dispongo.Checked = True
        f.chkutil.Checked = False
        f.chkmanual.Checked = False
        Instalar(f)
        Assert.False(File.Exists(Lote))
        Assert.Equal({"Jalritix TPV Comercios.lnk", "VelneDex en Internet.url"}, Nombres(Menu))
        f.CanceFinal.PerformClick()
        ' Desktop shortcuts appear only on CanceFinal, and here only the first and last of Accesos
        ' are made.
        Assert.Equal({True, False, False, True}, EnEscritorio())
    End Sub

    ' The install media in a folder whose path holds a space: REGEDIT gets each registry file whole.
    <Fact>
    Public Sub DesdeUnaCarpetaConEspacioRegeditRecibeCadaRegistroEntero()
        ' Medio's path holds a space and ends in "/", like Base.
        Dim Medio = Base & "con espacio/"
        My.Computer.FileSystem.CopyDirectory(Base & "Soft", Medio & "Soft")
        For Each a In {"licencia.txt", "WScript.dll"}
            File.Copy(Base & a, Medio & a)
        Next
        Directory.CreateDirectory(Medio & "bin")
        ' This REGEDIT appends its second argument as one line, so a path split at the space would
        ' show up as separate fragments.
        File.WriteAllText(Medio & "bin/REGEDIT", "#!/bin/sh" & vbLf & "echo ""$2"" >> '" & Medio & "registros'" & vbLf)
        Process.Start("chmod", "+x """ & Medio & "bin/REGEDIT""").WaitForExit()
        Dim Camino = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Medio & "bin:" & Camino)
        ' Made before the move, as the display is opened with the first form.
        Dim f As New Instalador
        ' The program now takes Medio as its exe folder, so it copies Soft from there and names
        ' registry files under it.
        Fijar(Medio)
        Try
            f.Show()
            Reloj.Start()
            Instalar(f)
            f.CanceFinal.PerformClick()
        Finally
            Fijar(Base)
            Environment.SetEnvironmentVariable("PATH", Camino)
        End Try
        ' REGEDIT runs may still be going, so the loop waits up to 5 s for four lines.
        For i = 1 To 50
            If File.Exists(Medio & "registros") AndAlso File.ReadAllLines(Medio & "registros").Length = 4 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The lines are sorted because the runs may finish in any order; each must be a whole path
        ' under Medio.
        Assert.Equal({"REG\office2003.REG", "REG\office2007.REG", "REG\office2010.REG", "SoftGPL\RegistroImpresora.REG"}.Select(Function(r) Medio & r), File.ReadAllLines(Medio & "registros").OrderBy(Function(r) r))
    End Sub

    ' Without Soft beside the exe nothing is copied: install, and then repair, end in their error message.
    <Fact>
    Public Sub SinSoftInstalarYRepararTerminanEnError()
        ' This removes the Soft tree the constructor made.
        Directory.Delete(Base & "Soft", True)
        Instalar(Abrir())
        ' Two Siguiente clicks follow the same path as RepararCopiaDeNuevoYRehaceLoteYAccesos, and
        ' this run ends in the repair error.
        Dim f = Abrir()
        f.Siguiente.PerformClick()
        f.Siguiente.PerformClick()
        Assert.True(f.IsDisposed)
        ' The order shows each error message followed by the log-off question, which is answered
        ' No each time.
        Assert.Equal({"Ha ocurrido un error durante la instalación.", Pregunta, "Ha ocurrido un error durante la reparación.", Pregunta}, Mensajes)
    End Sub

    <Fact>
    Public Sub RepararCopiaDeNuevoYRehaceLoteYAccesos()
        Directory.CreateDirectory(Ruta)
        ' The damaged content must be replaced by the "programa" file from Soft.
        File.WriteAllText(Ruta & "/inicio.exe", "dañado")
        Dim f = Abrir()
        f.Siguiente.PerformClick()
        f.Siguiente.PerformClick()
        Assert.Equal("Jalritix TPV Comercios Reparado", f.Label6.Text)
        Assert.Equal("programa", File.ReadAllText(Ruta & "/inicio.exe"))
        Assert.True(File.Exists(Lote) AndAlso Arrancado())
        ' Five menu entries, as after a full install.
        Assert.Equal(5, Nombres(Menu).Length)
        f.CanceFinal.PerformClick()
        Assert.Equal({True, True, True, True}, EnEscritorio())
    End Sub

    <Fact>
    Public Sub EliminarBorraInstalacionLoteMenuYEscritorio()
        Directory.CreateDirectory(Ruta)
        Directory.CreateDirectory(Menu)
        Directory.CreateDirectory(Escritorio)
        ' The concatenated files put content into Ruta and Menu, so removing them must clear
        ' non-empty folders as well as the batch.
        For Each a In Accesos.Select(Function(n) Path.Combine(Escritorio, n)).Concat({Lote, Menu & "/x.lnk", Ruta & "/inicio.exe"})
            File.WriteAllText(a, "")
        Next
        Dim f = Abrir()
        f.Siguiente.PerformClick()
        ' The removal choice is made on the page reached after the first Siguiente.
        f.Radioeliminar.Checked = True
        f.Siguiente.PerformClick()
        Assert.Equal("Desinstalación Jalritix TPV Comercios Finalizada", f.Label6.Text)
        Assert.False(Directory.Exists(Ruta) OrElse Directory.Exists(Menu) OrElse File.Exists(Lote))
        f.CanceFinal.PerformClick()
        Assert.Equal({False, False, False, False}, EnEscritorio())
    End Sub

    <Fact>
    Public Sub NoCierraDuranteLaInstalacionYAlFinalizarCreaLosAccesosMarcados()
        Dim f = Abrir()
        ' Instalar hides Atras once the run is going: a close then is refused.
        AddHandler f.Atras.VisibleChanged, Sub() f.Close()
        Instalar(f)
        ' The form is still open after Instalar, so the Close from the handler had no effect.
        Assert.False(f.IsDisposed)
        Assert.Equal({Hecho}, Mensajes)
        ' Clearing dfs must leave the last of Accesos off the desktop.
        f.dfs.Checked = False
        f.CanceFinal.PerformClick()
        ' After a finished install, CanceFinal closes the form once the log-off question is
        ' answered.
        Assert.True(f.IsDisposed)
        Assert.Equal({True, True, True, False}, EnEscritorio())
        Assert.Equal({Hecho, Pregunta}, Mensajes)
    End Sub
End Class
