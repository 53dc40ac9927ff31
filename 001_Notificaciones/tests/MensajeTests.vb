Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test, so carpeta belongs to one test only. Dispose then
''' resets DataDirectory and removes that test's copy.
''' </summary>
Public Class MensajeTests
    Implements IDisposable

    ''' <summary>
    ''' Set only by Datos. Tests that use the program's own SERVIDOR files leave it Nothing, so
    ''' Dispose deletes nothing for them.
    ''' </summary>
    Private carpeta As String

    'Copia los datos del programa a una carpeta nueva y la deja como |DataDirectory|.
    Private Function Datos() As String
        ' A random name gives each test a fresh folder, so editing the databases never changes the
        ' originals beside the test binary.
        carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim servidor As String = Path.Combine(carpeta, "SERVIDOR")
        Directory.CreateDirectory(servidor)
        ' Only the top-level files of SERVIDOR are copied; subfolders are not.
        For Each origen As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SERVIDOR"))
            File.Copy(origen, Path.Combine(servidor, Path.GetFileName(origen)))
        Next
        ' This must happen before the form is created, because the table adapters resolve
        ' |DataDirectory| when they open their connections.
        AppDomain.CurrentDomain.SetData("DataDirectory", carpeta)
        Return servidor
    End Function

    Private Shared Sub Ejecutar(ByVal archivo As String, ByVal sql As String)
        ' A plain file path is used here, so the write reaches the copy directly whatever
        ' DataDirectory holds.
        Using cn As New SqliteConnection("Data Source=" & archivo)
            cn.Open()
            ' Call is needed to invoke a method on a New expression as a statement.
            Call New SqliteCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Mostrar() As Mensaje
        Dim f As New Mensaje()
        ' Show returns at once, after the form's Load has run, so the test can inspect the
        ' controls straight away.
        f.Show()
        Return f
    End Function

    'Cierra el primer MsgBox que se abra y devuelve su texto (en Mono el cuadro guarda el texto en msgbox_text).
    Private Shared Function AlCerrarMsgBox() As Func(Of String)
        Dim texto As String = Nothing
        ' A WinForms Timer ticks through the UI message loop, so it still fires while a modal
        ' MsgBox runs its own loop; that is when it finds the box.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' The box is matched by type name because its form type is not
                                   ' public.
                                   Dim cuadro As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                   If cuadro Is Nothing Then Return
                                   reloj.Stop()
                                   texto = CStr(cuadro.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(cuadro))
                                   cuadro.Close()
                               End Sub
        reloj.Start()
        ' The function returns texto as it is at the moment of the call: Nothing if no box has
        ' been closed yet.
        Return Function() texto
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing it keeps a later test from resolving |DataDirectory| to this folder after it is
        ' deleted.
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        If carpeta IsNot Nothing Then
            Directory.Delete(carpeta, True)
        End If
    End Sub

    <Fact>
    Public Sub ArrancaConLosTextosEnEspanolAbajoALaDerechaYConElIcono()
        Dim visto As Mensaje = Nothing
        Dim textos As String = Nothing
        Dim pantalla As System.Drawing.Rectangle = Screen.PrimaryScreen.Bounds
        Dim intentos As Integer = 0
        Dim reloj As New Timer With {.Interval = 200}
        'Espera a que termine de subir (o 10 s) y lo cierra.
        AddHandler reloj.Tick, Sub()
                                   intentos += 1
                                   visto = Application.OpenForms.OfType(Of Mensaje)().FirstOrDefault(Function(x) x.Visible)
                                   ' The loop waits until the form's bottom edge sits 40 px above
                                   ' the screen height. After 50 ticks it takes the form wherever
                                   ' it is, so the assertion reports the position instead of the
                                   ' test hanging.
                                   If visto Is Nothing OrElse (visto.Bottom <> pantalla.Height - 40 AndAlso intentos < 50) Then Return
                                   reloj.Stop()
                                   ' Everything is joined into one string, so a single Assert
                                   ' shows every mismatch at once; Bounds appears through
                                   ' Rectangle.ToString.
                                   textos = String.Join("|", visto.serie.Text, visto.Button4.Text, visto.problemalicencia.Text, visto.Notificacion.Visible, visto.Region IsNot Nothing, visto.Bounds)
                                   visto.Close()
                               End Sub
        reloj.Start()

        ' Main runs the message loop and returns only after the tick has closed the form, which is
        ' why visto and textos are read afterwards.
        Global.Notificaciones.My.MyApplication.Main(New String() {})

        ' The expected position is worked from the screen size. On a 1920×1080 screen with a
        ' 300×150 form it is X=1615 (1920−5−300) and Y=890 (1080−40−150).
        Dim abajoDerecha As New System.Drawing.Rectangle(pantalla.Width - 5 - visto.Width, pantalla.Height - 40 - visto.Height, visto.Width, visto.Height)
        Assert.Equal("Nº de licencia|Aceptar|No se puede conectar con el servidor de licencias.|True|True|" & abajoDerecha.ToString(), textos)
        Assert.True(visto.IsDisposed)
    End Sub

    <Fact>
    Public Sub TomaLosTextosDelIdiomaQueNombraParametros()
        Dim servidor As String = Datos()
        ' The seven values follow the LENGUAJEDataTable column order. The assertion below expects
        ' LICENCIA, ACEPTAR and CONEXION on the three controls.
        Ejecutar(Path.Combine(servidor, "LENGUAJE.db"), "INSERT INTO LENGUAJE VALUES ('INGLES', 'Licence number', 'Accept', 'Off.', 'On.', 'Invalid.', 'No connection.')")
        ' With no WHERE clause, every Parametros row now names INGLES.
        Ejecutar(Path.Combine(servidor, "PARAMETROS.db"), "UPDATE Parametros SET IDIOMA = 'INGLES'")

        Dim f As Mensaje = Mostrar()

        Assert.Equal("Licence number|Accept|No connection.", String.Join("|", f.serie.Text, f.Button4.Text, f.problemalicencia.Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub UnArchivoDeDatosIlegibleCierraElFormulario()
        ' Datos returns the SERVIDOR copy. Overwriting PARAMETROS.db with text keeps the file
        ' present, so the failure comes from reading it, not from finding it.
        File.WriteAllText(Path.Combine(Datos(), "PARAMETROS.db"), "no es una base de datos")

        Dim f As Mensaje = Mostrar()

        ' Being disposed right after Show means the form closed itself while loading.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ElClicBorraElTextoGuiaYDejaElEscrito()
        Dim f As Mensaje = Mostrar()
        ' OnClick is protected, so reflection calls it to raise Click without a mouse.
        Dim clic As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)

        clic.Invoke(f.serie, {EventArgs.Empty})
        Assert.Equal("", f.serie.Text)
        f.serie.Text = "ABC-123"
        ' The second click comes after typed text, and the text must survive it; only the first,
        ' guide text is cleared.
        clic.Invoke(f.serie, {EventArgs.Empty})
        Assert.Equal("ABC-123", f.serie.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AceptarSinServidorDeLicenciasAvisaDeLaConexionYCierra()
        Dim f As Mensaje = Mostrar()
        ' The timer must start before the click, because PerformClick blocks inside the modal
        ' MsgBox until the tick closes it.
        Dim texto As Func(Of String) = AlCerrarMsgBox()

        f.Button4.PerformClick()

        Assert.Equal("No se puede conectar con el servidor de licencias.", texto())
        Assert.False(f.Notificacion.Visible)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub CerrarOcultaElIcono()
        Dim f As Mensaje = Mostrar()
        Assert.True(f.Notificacion.Visible)

        f.Close()

        Assert.False(f.Notificacion.Visible)
    End Sub
End Class
