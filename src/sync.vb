Imports System.Data.Odbc
Imports Ionic.Zip
''' <summary>
''' Ricevi Aggiornamento: loads the ERP's archives that the import folder of the FTP server in
''' Config holds as zips of table files, in the form that Form4 writes: one file a table, named
''' after it, with the column names on the first line, then one row a line, tab-separated, \N for
''' NULL.
''' </summary>
Public Class sync

    Private Function RichiestaFtp(ByVal indirizzo As String, ByVal metodo As String) As System.Net.FtpWebRequest
        Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(New Uri(indirizzo))
        request.Credentials = New System.Net.NetworkCredential(Configurazione.CONFIG("16"), Configurazione.CONFIG("17"))
        request.Method = metodo
        Return request
    End Function

    ''' <summary>
    ''' Downloads every zip of ftp://server/import folder/ (Config 15 and 18), and for every .txt in
    ''' it replaces the rows of the table that the file names with the file's rows, then lists how
    ''' many rows each table got. A failure shows its message; a table whose rows fail keeps its
    ''' old ones.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cartella As String = "ftp://" & Configurazione.CONFIG("15") & "/" & Configurazione.CONFIG("18") & "/"
        ListBox1.Items.Clear()
        Try
            Dim nomi() As String
            Using risposta As System.Net.WebResponse = RichiestaFtp(cartella, System.Net.WebRequestMethods.Ftp.ListDirectory).GetResponse(), elenco As New IO.StreamReader(risposta.GetResponseStream())
                nomi = elenco.ReadToEnd().Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Using

            Dim conn As New OdbcConnection
            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & Configurazione.CONFIG("10") & ";Database=" & Configurazione.CONFIG("11") & ";User=" & Configurazione.CONFIG("13") & ";Password=" & Configurazione.CONFIG("14") & ";Option=3;"
            conn.Open()
            For Each nome As String In nomi
                nome = IO.Path.GetFileName(nome)
                If Not nome.ToLower.EndsWith(".zip") Then Continue For
                Dim dati As New IO.MemoryStream
                Using risposta As System.Net.WebResponse = RichiestaFtp(cartella & nome, System.Net.WebRequestMethods.Ftp.DownloadFile).GetResponse()
                    risposta.GetResponseStream().CopyTo(dati)
                End Using
                dati.Position = 0
                Using zip As ZipFile = ZipFile.Read(dati)
                    For Each voce As ZipEntry In zip
                        If Not voce.FileName.ToLower.EndsWith(".txt") Then Continue For
                        Dim testo As New IO.MemoryStream
                        voce.Extract(testo)
                        testo.Position = 0
                        Dim tabella As String = IO.Path.GetFileNameWithoutExtension(voce.FileName)
                        Dim righe As Integer = Carica(conn, tabella, New IO.StreamReader(testo).ReadToEnd())
                        ListBox1.Items.Add(tabella & ": " & righe & " righe")
                    Next
                End Using
            Next
            conn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the rows of one table with the rows of its file, in one transaction.
    ''' </summary>
    Private Function Carica(ByVal conn As OdbcConnection, ByVal tabella As String, ByVal testo As String) As Integer
        Dim righe() As String = testo.Split(New Char() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim colonne() As String = righe(0).TrimEnd(vbCr).Split(vbTab)
        Dim sql As String = "INSERT INTO `" & tabella & "` (`" & Join(colonne, "`,`") & "`) VALUES (" & Join(Array.ConvertAll(colonne, Function(c) "?"), ",") & ")"
        Dim transazione As OdbcTransaction = conn.BeginTransaction()
        Try
            Dim comando As New OdbcCommand("DELETE FROM `" & tabella & "`", conn, transazione)
            comando.ExecuteNonQuery()
            For r As Integer = 1 To righe.Length - 1
                comando = New OdbcCommand(sql, conn, transazione)
                For Each valore As String In righe(r).TrimEnd(vbCr).Split(vbTab)
                    comando.Parameters.AddWithValue("?", If(valore = "\N", CObj(DBNull.Value), valore))
                Next
                comando.ExecuteNonQuery()
            Next
            transazione.Commit()
        Catch
            transazione.Rollback()
            Throw
        End Try
        Return righe.Length - 1
    End Function
End Class
