' STAND-IN for Jet OLE DB 4.0 (System.Data.OleDb with provider Microsoft.Jet.OLEDB.4.0), which
' exists only on 32-bit Windows. Compiled into SpotrebaPC-ProvozPC off Windows only, where these
' source types shadow the referenced ones; the work is handed to SQLite through Mono.Data.Sqlite.
' Only the members the program calls. Jet's rules kept: parameters bind by position to the
' distinct @names in the order of their first appearance (the names given to AddWithValue are
' ignored), and the backslashes of the Data Source path become slashes.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Spojeni As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim cesta As String = Global.System.Text.RegularExpressions.Regex.Match(connectionString, "Data Source=([^;]*)").Groups(1).Value
            Spojeni = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & cesta.Replace("\", "/") & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Spojeni.State
            End Get
        End Property

        Public Sub Open()
            Spojeni.Open()
        End Sub

        Public Sub Close()
            Spojeni.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Hodnoty As New Global.System.Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Hodnoty.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly textPrikazu As String
        Private ReadOnly spojeni As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            textPrikazu = cmdText
            spojeni = connection
        End Sub

        ''' <summary>
        ''' The SQLite command with the n-th distinct @name bound to the n-th value given.
        ''' </summary>
        Friend Function PrikazSqlite() As Global.Mono.Data.Sqlite.SqliteCommand
            Dim prikaz As New Global.Mono.Data.Sqlite.SqliteCommand(textPrikazu, spojeni.Spojeni)
            Dim jmena As New Global.System.Collections.Generic.List(Of String)
            For Each nalez As Global.System.Text.RegularExpressions.Match In Global.System.Text.RegularExpressions.Regex.Matches(textPrikazu, "@\w+")
                If Not jmena.Contains(nalez.Value) Then
                    jmena.Add(nalez.Value)
                    prikaz.Parameters.AddWithValue(nalez.Value, Parameters.Hodnoty(jmena.Count - 1))
                End If
            Next
            Return prikaz
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim tabulka As New DataTable
            Using cteni = PrikazSqlite().ExecuteReader()
                tabulka.Load(cteni)
            End Using
            Return New OleDbDataReader(tabulka.CreateDataReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly radky As DataTableReader

        Friend Sub New(ByVal cteni As DataTableReader)
            radky = cteni
        End Sub

        Public Function Read() As Boolean
            Return radky.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return radky(name)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Fill runs any statement: SELECT fills the table, INSERT, UPDATE and DELETE only execute.
    ''' </summary>
    Public Class OleDbDataAdapter
        Private ReadOnly prikaz As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            prikaz = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return New Global.Mono.Data.Sqlite.SqliteDataAdapter(prikaz.PrikazSqlite()).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
