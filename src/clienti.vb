Imports System.Data.Odbc
''' <summary>
''' Raccolta Ordini: the customers of the agent in Label7. Button1 opens the order screen (Form1)
''' and Button2 the instalments (scadenzario) of the customer selected, inside the same main
''' window as this list.
''' </summary>
Public Class clienti

    ''' <summary>
    ''' Lists the customers of imp_pico by their code, then the local contacts of contatti by "CON"
    ''' and their id, the code that Form1 reads back in Button36.
    ''' </summary>
    Private Sub clienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim server_mysql As String = Configurazione.CONFIG("10")
        Dim database_mysql As String = Configurazione.CONFIG("11")
        Dim IDuser As String = Configurazione.CONFIG("13")
        Dim password_mysql As String = Configurazione.CONFIG("14")
        Dim connessione As New OdbcConnection
        connessione.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_mysql & ";Database=" & database_mysql & ";User=" & IDuser & ";Password=" & password_mysql & ";Option=3;"
        DataGridView1.Rows.Clear()
        Try
            connessione.Open()
            Dim reader As OdbcDataReader = New OdbcCommand("SELECT CKY_CNT, CDS_DESCTO FROM imp_pico ORDER BY CDS_DESCTO", connessione).ExecuteReader
            While reader.Read
                ' GetValue gives DBNull for a customer without a name, shown as "".
                DataGridView1.Rows.Add(reader.GetString(0), reader.GetValue(1).ToString)
            End While
            reader.Close()
            reader = New OdbcCommand("SELECT id, ragsoc FROM contatti ORDER BY ragsoc", connessione).ExecuteReader
            While reader.Read
                DataGridView1.Rows.Add("CON" & reader.GetString(0), reader.GetValue(1).ToString)
            End While
            connessione.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Form1 reads the customer code from Label34 when it loads, so it is set before Show.
        Dim ordine As New Form1
        ordine.Label34.Text = DataGridView1.CurrentRow.Cells(0).Value
        ordine.MdiParent = Me.MdiParent
        ordine.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim scadenze As New scadenzario
        scadenze.Label24.Text = DataGridView1.CurrentRow.Cells(0).Value
        scadenze.Label22.Text = DataGridView1.CurrentRow.Cells(1).Value
        scadenze.MdiParent = Me.MdiParent
        scadenze.Show()
    End Sub
End Class
