Imports Mono.Data.Sqlite

'Conjunto de datos de LENGUAJE (los textos de cada IDIOMA), leido de SERVIDOR\LENGUAJE.db.
Partial Public Class LENGUAJE2DataSet
    Inherits DataSet

    ''' <summary>
    ''' The only table in this set, created in the constructor and registered in Tables so the
    ''' LENGUAJE property and the DataSet share it.
    ''' </summary>
    Private tableLENGUAJE As LENGUAJEDataTable

    Public Sub New()
        MyBase.New()
        Me.tableLENGUAJE = New LENGUAJEDataTable()
        Me.Tables.Add(Me.tableLENGUAJE)
    End Sub

    Public ReadOnly Property LENGUAJE() As LENGUAJEDataTable
        Get
            Return Me.tableLENGUAJE
        End Get
    End Property

    Partial Public Class LENGUAJEDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("LENGUAJE")
            ' Each name is also selected by the adapter below, and Fill maps results onto these
            ' columns by name. With no primary key, repeated fills append rows.
            For Each columna As String In New String() {"IDIOMA", "LICENCIA", "ACEPTAR", "DESACTIVADO", "LICENCIASI", "LICENCIANO", "CONEXION"}
                Me.Columns.Add(columna, GetType(String))
            Next
        End Sub
    End Class
End Class

Namespace LENGUAJE2DataSetTableAdapters

    Partial Public Class LENGUAJETableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = True

        Public Function Fill(ByVal dataTable As LENGUAJE2DataSet.LENGUAJEDataTable, ByVal IDIOMA As String) As Integer
            ' FailIfMissing makes a missing LENGUAJE.db throw when the adapter opens the
            ' connection, rather than creating an empty file.
            Using conexion As New SqliteConnection("Data Source=|DataDirectory|\SERVIDOR\LENGUAJE.db;FailIfMissing=True")
                Dim adaptador As New SqliteDataAdapter("SELECT IDIOMA, LICENCIA, ACEPTAR, DESACTIVADO, LICENCIASI, LICENCIANO, CONEXION FROM LENGUAJE WHERE IDIOMA = @IDIOMA", conexion)
                ' The language is sent as a parameter value, not spliced into the SQL text. Fill
                ' then returns the number of rows with exactly that IDIOMA: one for 'INGLES' after
                ' the test inserts it, zero for an unknown language.
                adaptador.SelectCommand.Parameters.AddWithValue("@IDIOMA", IDIOMA)
                ' The clear comes before the Fill, so with ClearBeforeFill set to False, rows from
                ' an earlier language stay alongside the new ones.
                If Me.ClearBeforeFill Then
                    dataTable.Clear()
                End If
                Return adaptador.Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
