Imports System.Data.Odbc
Imports Ionic.Zip
''' <summary>
''' Invia Ordini: the orders confirmed in Form1 and not yet sent (oc_testata.export = 'NO'), and
''' Button12, which sends them to the export folder of the FTP server in Config.
''' </summary>
Public Class Form4

    Private Function Connessione() As OdbcConnection
        Dim conn As New OdbcConnection
        conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & Configurazione.CONFIG("10") & ";Database=" & Configurazione.CONFIG("11") & ";User=" & Configurazione.CONFIG("13") & ";Password=" & Configurazione.CONFIG("14") & ";Option=3;"
        Return conn
    End Function

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CaricaOrdini()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CaricaOrdini()
        DataGridView1.Rows.Clear()
        Dim conn As OdbcConnection = Connessione()
        conn.Open()
        Dim reader As OdbcDataReader = New OdbcCommand("SELECT rifdoc, cliente, data, totale FROM oc_testata WHERE export = 'NO'", conn).ExecuteReader
        While reader.Read
            DataGridView1.Rows.Add(reader.GetValue(0).ToString, reader.GetValue(1).ToString, reader.GetValue(2).ToString, reader.GetValue(3).ToString)
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' Writes the rows that a query reads as the text of one table: the column names on the first
    ''' line, then one row a line, the values separated by tabs and a NULL written as \N. sync reads
    ''' the files back in the same form.
    ''' </summary>
    Private Function Tabella(ByVal reader As OdbcDataReader) As String
        Dim testo As New System.Text.StringBuilder
        Dim valori(reader.FieldCount - 1) As String
        For i As Integer = 0 To reader.FieldCount - 1
            valori(i) = reader.GetName(i)
        Next
        testo.Append(Join(valori, vbTab)).Append(vbLf)
        While reader.Read
            For i As Integer = 0 To reader.FieldCount - 1
                valori(i) = If(reader.IsDBNull(i), "\N", Convert.ToString(reader.GetValue(i), Globalization.CultureInfo.InvariantCulture))
            Next
            testo.Append(Join(valori, vbTab)).Append(vbLf)
        End While
        reader.Close()
        Return testo.ToString
    End Function

    ''' <summary>
    ''' Sends the unsent orders as one zip, named after the company code (Config 20) and the time,
    ''' holding oc_testata.txt and oc_corpo.txt, to ftp://server/export folder/ (Config 15 to 19).
    ''' Only after the upload are the orders sent marked export = 'SI'; a failure shows its message
    ''' and leaves them to be sent again.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim server_ftp As String = Configurazione.CONFIG("15")
        Dim utente_ftp As String = Configurazione.CONFIG("16")
        Dim pw_ftp As String = Configurazione.CONFIG("17")
        Dim export_ftp As String = Configurazione.CONFIG("19")
        Dim sigla As String = Configurazione.CONFIG("20")
        Try
            CaricaOrdini()
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("Nessun ordine da inviare", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim conn As OdbcConnection = Connessione()
            conn.Open()

            Dim dati As New IO.MemoryStream
            Using zip As New ZipFile
                zip.AddEntry("oc_testata.txt", Tabella(New OdbcCommand("SELECT * FROM oc_testata WHERE export = 'NO'", conn).ExecuteReader), System.Text.Encoding.UTF8)
                zip.AddEntry("oc_corpo.txt", Tabella(New OdbcCommand("SELECT * FROM oc_corpo WHERE rifdoc IN (SELECT rifdoc FROM oc_testata WHERE export = 'NO') ORDER BY ID", conn).ExecuteReader), System.Text.Encoding.UTF8)
                zip.Save(dati)
            End Using

            Dim nome As String = sigla & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".zip"
            Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(New Uri("ftp://" & server_ftp & "/" & export_ftp & "/" & nome))
            request.Credentials = New System.Net.NetworkCredential(utente_ftp, pw_ftp)
            request.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            Using stream As IO.Stream = request.GetRequestStream()
                dati.WriteTo(stream)
            End Using
            request.GetResponse().Close()

            Dim comando As New OdbcCommand("UPDATE oc_testata SET export = 'SI' WHERE export = 'NO'", conn)
            comando.ExecuteNonQuery()
            conn.Close()
            CaricaOrdini()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
