''' <summary>
''' The recorded times: every row of table casy, the sessions and the day totals.
''' </summary>
Public Class prehledy
    Public DataSetPrehledy As New DataSet

    ''' <summary>
    ''' Reads every row of casy through the shared Form1 connection, opening it only when closed and
    ''' then closing it. Any failure is only shown as a message.
    ''' </summary>
    Private Sub prehledy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim prikaz As New OleDb.OleDbCommand("SELECT datum, casStart, casStop, casRozdil, tick, uzivatel, provozHod, spotreba, castka FROM casy", Form1.sqlspojeni)
            If Form1.sqlspojeni.State = ConnectionState.Closed Then
                Form1.sqlspojeni.Open()
            End If
            Dim prikazDataAdapter As New OleDb.OleDbDataAdapter(prikaz)
            prikazDataAdapter.Fill(DataSetPrehledy, "casy")
            Form1.sqlspojeni.Close()
            ' The grid binds to the in-memory table that Fill loaded, so it still shows the rows
            ' after the connection is closed.
            DataGridViewCasy.DataSource = DataSetPrehledy.Tables("casy")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
