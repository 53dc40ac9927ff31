Imports Mono.Data.Sqlite

'Conjunto de datos de Parametros (IDIOMA), leido de SERVIDOR\PARAMETROS.db.
Partial Public Class ParametrosDataSet
    Inherits DataSet

    ''' <summary>
    ''' The only table in this set, shared by the Parametros property and the Tables collection.
    ''' </summary>
    Private tableParametros As ParametrosDataTable

    Public Sub New()
        MyBase.New()
        Me.tableParametros = New ParametrosDataTable()
        Me.Tables.Add(Me.tableParametros)
    End Sub

    Public ReadOnly Property Parametros() As ParametrosDataTable
        Get
            Return Me.tableParametros
        End Get
    End Property

    Partial Public Class ParametrosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Parametros")
            ' A single string column with no key, so repeated fills without clearing append
            ' duplicate rows.
            Me.Columns.Add("IDIOMA", GetType(String))
        End Sub
    End Class
End Class

Namespace ParametrosDataSetTableAdapters

    Partial Public Class ParametrosTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = True

        Public Function Fill(ByVal dataTable As ParametrosDataSet.ParametrosDataTable) As Integer
            ' A missing PARAMETROS.db makes opening throw because of FailIfMissing; the adapter
            ' opens and closes the connection itself.
            Using conexion As New SqliteConnection("Data Source=|DataDirectory|\SERVIDOR\PARAMETROS.db;FailIfMissing=True")
                If Me.ClearBeforeFill Then
                    dataTable.Clear()
                End If
                ' Every row of Parametros is read with no filter. The return value is the row
                ' count, and an empty table gives 0 with nothing added.
                Return New SqliteDataAdapter("SELECT IDIOMA FROM Parametros", conexion).Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
