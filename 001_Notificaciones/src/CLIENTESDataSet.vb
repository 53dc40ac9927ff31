Imports Mono.Data.Sqlite

'Conjunto de datos de LEBASI (A, B), leido y escrito en SERVIDOR\CLIENTES.db.
Partial Public Class CLIENTESDataSet
    Inherits DataSet

    ''' <summary>
    ''' The only table in this set. The constructor creates it and adds it to Tables, so the LEBASI
    ''' property and the DataSet share this one instance.
    ''' </summary>
    Private tableLEBASI As LEBASIDataTable

    Public Sub New()
        MyBase.New()
        Me.tableLEBASI = New LEBASIDataTable()
        Me.Tables.Add(Me.tableLEBASI)
    End Sub

    Public ReadOnly Property LEBASI() As LEBASIDataTable
        Get
            Return Me.tableLEBASI
        End Get
    End Property

    Partial Public Class LEBASIDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("LEBASI")
            ' Neither column is a primary key, so with ClearBeforeFill set to False a second Fill
            ' appends rows instead of merging with the existing ones.
            Me.Columns.Add("A", GetType(String))
            Me.Columns.Add("B", GetType(String))
        End Sub
    End Class
End Class

Namespace CLIENTESDataSetTableAdapters

    Partial Public Class LEBASITableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' |DataDirectory| resolves through the AppDomain's DataDirectory value, which the tests
        ''' point at a copied folder. FailIfMissing makes opening throw instead of creating an empty
        ''' database.
        ''' </summary>
        Private Const Conexion As String = "Data Source=|DataDirectory|\SERVIDOR\CLIENTES.db;FailIfMissing=True"

        Public Property ClearBeforeFill() As Boolean = True

        Public Function Fill(ByVal dataTable As CLIENTESDataSet.LEBASIDataTable) As Integer
            ' The connection is never opened here: the adapter's Fill opens it and closes it
            ' again. Using disposes it even when the query throws.
            Using cn As New SqliteConnection(Conexion)
                If Me.ClearBeforeFill Then
                    dataTable.Clear()
                End If
                Return New SqliteDataAdapter("SELECT A, B FROM LEBASI", cn).Fill(dataTable)
            End Using
        End Function

        'LEBASI guarda una sola fila: la fila cambiada se escribe sobre ella.
        Public Function Update(ByVal dataTable As CLIENTESDataSet.LEBASIDataTable) As Integer
            Using cn As New SqliteConnection(Conexion)
                Dim adaptador As New SqliteDataAdapter()
                ' The statement has no WHERE clause, so each modified DataRow rewrites every row
                ' stored in LEBASI.
                adaptador.UpdateCommand = New SqliteCommand("UPDATE LEBASI SET A = @A, B = @B", cn)
                ' Size 0 with source column "A" binds the parameter to each row's current A value
                ' when Update runs.
                adaptador.UpdateCommand.Parameters.Add("@A", DbType.String, 0, "A")
                adaptador.UpdateCommand.Parameters.Add("@B", DbType.String, 0, "B")
                ' Only Modified rows run the UPDATE and Unchanged rows are skipped. An Added or
                ' Deleted row has no InsertCommand or DeleteCommand here, so Update throws on it.
                Return adaptador.Update(dataTable)
            End Using
        End Function
    End Class
End Namespace
