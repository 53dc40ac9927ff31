Imports System.Environment
Imports MySql.Data.MySqlClient

''' <summary>
''' Form that slides up from the bottom-right corner of the screen and switches a license between
''' active and inactive. The license state is kept in a remote TEMPORAL table and in the local
''' LEBASI table.
''' </summary>
Public Class Mensaje
    ''' <summary>
    ''' Extra pixels the slide-up loop travels past the form height, so the form's bottom edge stops
    ''' this far above the screen bottom.
    ''' </summary>
    Private MargenAltura As Integer = 40
    Private MargenDistanciaDerecha As Integer = 5
    Private consultaSql As String
    Dim mostrandoForm As Boolean = False

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub Mensaje_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Hides Notificacion on every close path so it does not stay visible after the form is
        ' gone.
        Notificacion.Visible = False

    End Sub
    Private Sub Mensaje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Loads the local tables first, because ComprobarLicencia later writes through
            ' LEBASITableAdapter.
            Me.ParametrosTableAdapter.Fill(Me.ParametrosDataSet.Parametros)
            Me.LEBASITableAdapter.Fill(Me.CLIENTESDataSet.LEBASI)

            'Config notificacion pantalla.
            Dim forma As New System.Drawing.Drawing2D.GraphicsPath()
            forma.StartFigure()
            ' The two 20x20 arcs round only the top corners with a 10-pixel radius. The bottom
            ' line and CloseFigure leave the lower corners square.
            forma.AddArc(New Rectangle(0, 0, 20, 20), 180, 90)
            forma.AddArc(New Rectangle(Me.Width - 20, 0, 20, 20), -90, 90)
            forma.AddLine(Me.Width, Me.Height, 0, Me.Height)
            forma.CloseFigure()
            Me.Region = New System.Drawing.Region(forma)
            ' Starts the form just below the visible screen, with its right edge 5 pixels from the
            ' screen edge, so SubeAbajoNotificacion can raise it into view.
            Me.Location = New Point(My.Computer.Screen.Bounds.Width - (Me.Width + MargenDistanciaDerecha), My.Computer.Screen.Bounds.Height)
            ' Loads the language rows for the value held in idioma.Text.
            LENGUAJETableAdapter.Fill(LENGUAJE2DataSet.LENGUAJE, idioma.Text)
            My.Application.DoEvents()
            Panel1.Visible = False
            My.Application.DoEvents()
            MostrarNotificacion()


        Catch ex As Exception
            ' Any failure while loading or showing closes the form.
            Me.Close()
        End Try
    End Sub
    Private Sub ComprobarLicencia()
        Dim fecha_ini As String
        Dim Activa As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System).ToUpper()
        fecha_ini = ""
        Me.Visible = False
        My.Application.DoEvents()
        Dim sqlConnection1 As New MySqlConnection()
        Dim constrMySql As String = "server=licencias.example;uid=USUARIO;pwd=CONTRASENA;database=BASEDATOS;"

        ' "-" stays when no TEMPORAL row matches the serial, which later sends the code down the
        ' insert branch.
        Dim ESTADO As String = "-"


        sqlConnection1.ConnectionString = constrMySql

        Try
            sqlConnection1.Open()
            consultaSql = "select * from TEMPORAL WHERE PRODUCT='TPVCOMER' AND LICENSE = @licencia"

            Dim da As MySqlDataAdapter
            Dim ds As DataSet
            ds = New DataSet
            da = New MySqlDataAdapter(consultaSql, sqlConnection1)
            da.SelectCommand.Parameters.AddWithValue("@licencia", serie.Text)
            da.Fill(ds, "Tabla")

            For Each registro As DataRow In ds.Tables("Tabla").Rows
                ' Column 3 holds the state, matching the INSERT order (id, product, license,
                ' state, date). If several rows match, the last one wins.
                ESTADO = registro(3).ToString
            Next

        Catch ex As Exception
            ' A connection or query failure reports problemalicencia and ends the check before any
            ' update.
            sqlConnection1.Close()
            Notificacion.Visible = False
            MsgBox(problemalicencia.Text, vbExclamation)
            Me.Close()
            Return
        End Try


        Try
            ' A "NO" state activates the license remotely. It then stores this machine's name and
            ' the serial in the local record.
            If ESTADO = "NO" Then


                consultaSql = "UPDATE TEMPORAL SET ESTADO ='SI', FECHA='" & Date.Now & "' WHERE LICENSE = @licencia AND PRODUCT='TPVCOMER'"

                Dim cmdDB As MySqlCommand
                'Create SQL command
                cmdDB = New MySqlCommand(consultaSql, sqlConnection1)
                cmdDB.Parameters.AddWithValue("@licencia", serie.Text)
                cmdDB.ExecuteNonQuery()

                My.Application.DoEvents()
                B.Text = My.Computer.Name.ToString
                A.Text = serie.Text
                ' EndEdit commits the pending bound edits so that Update writes them to the local
                ' table.
                Me.LEBASIBindingSource.EndEdit()
                Me.LEBASITableAdapter.Update(Me.CLIENTESDataSet.LEBASI)
                My.Application.DoEvents()
                sqlConnection1.Close()
                Notificacion.Visible = False
                MsgBox(correcto.Text, vbInformation)
                Me.Close()
                Return

            End If

            ' Only the machine and serial recorded locally can deactivate. The local fields are
            ' cleared first.
            If B.Text = My.Computer.Name.ToString And A.Text = serie.Text Then
                My.Application.DoEvents()
                B.Text = ""
                A.Text = ""
                Me.LEBASIBindingSource.EndEdit()
                Me.LEBASITableAdapter.Update(Me.CLIENTESDataSet.LEBASI)
                My.Application.DoEvents()
                If ESTADO = "SI" Then
                    consultaSql = "UPDATE TEMPORAL SET ESTADO ='NO', FECHA='" & Date.Now & "' WHERE LICENSE = @licencia AND PRODUCT='TPVCOMER'"
                Else
                    ' Reached when the state is not "SI", for example "-" when no row exists, so a
                    ' new inactive row is created.
                    consultaSql = "INSERT INTO TEMPORAL VALUES( NULL,'TPVCOMER',@licencia, 'NO', '" & Date.Now & "')"

                End If

                Dim cmdDB As MySqlCommand

                'Create SQL command
                cmdDB = New MySqlCommand(consultaSql, sqlConnection1)
                cmdDB.Parameters.AddWithValue("@licencia", serie.Text)
                cmdDB.ExecuteNonQuery()

                sqlConnection1.Close()
                Notificacion.Visible = False
                MsgBox(DESACTIVADO.Text, vbInformation)
                Me.Close()
                Return
            End If
        Catch ex As Exception
        End Try
        ' Reached when neither branch applies, for example a "SI" license recorded for another
        ' machine, or when a command in the second block throws.
        Notificacion.Visible = False
        MsgBox(novalida.Text, MsgBoxStyle.Exclamation)
        My.Application.DoEvents()
        Me.Close()
        Return
    End Sub

    'Muestra la notificación.
    Private Sub MostrarNotificacion()
        Try
            Notificacion.Visible = True
            Me.Visible = True
            'Sacar la pantalla al frente.
            Me.TopMost = True
            ' The form is made visible and top-most before sliding, so every step of the movement
            ' is drawn.
            SubeAbajoNotificacion()
            mostrandoForm = True
        Catch ex As Exception
        End Try
    End Sub

    ' Suba hasta mostrar todo.
    Private Sub SubeAbajoNotificacion()
        Try
            ' With Height 100 the loop runs i = 1 to 140 and ends at Y = screen height - 140,
            ' leaving 40 pixels below the form. DoEvents repaints after each 1-pixel move.
            For i As Integer = 1 To Me.Height + MargenAltura
                Me.Location = New Point(My.Computer.Screen.Bounds.Width - (Me.Width + MargenDistanciaDerecha), My.Computer.Screen.Bounds.Height - i)
                My.Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub VerDatos(ByVal sender As Object, ByVal e As System.EventArgs)

        ComprobarLicencia()
    End Sub
    Private Sub limpialicencia(ByVal sender As Object, ByVal e As System.EventArgs) Handles serie.Click
        ' Clears the field on click only while it still equals the text of licencia, so text the
        ' user typed is kept.
        If serie.Text = licencia.Text Then
            serie.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The button runs the same check as VerDatos.
    ''' </summary>
    Private Sub Aceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click

        ComprobarLicencia()
    End Sub

End Class
