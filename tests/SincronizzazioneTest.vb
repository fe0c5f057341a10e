Imports Ionic.Zip

Public Class SincronizzazioneTest
    Inherits Prova

    ''' <summary>A request to the FTP server of the Config row, on a path under its root.</summary>
    Private Function Ftp(ByVal percorso As String, ByVal metodo As String) As Net.FtpWebRequest
        ' Single throws unless config holds exactly one row, so every FTP helper needs that table
        ' to have one row; its columns are read by position as host, user and password.
        Dim config = Righe("SELECT server_ftp, utente_ftp, pw_ftp FROM config").Single()
        ' The path follows the root slash, so percorso is relative to the server root; callers add
        ' a trailing slash to name a directory.
        Dim richiesta As Net.FtpWebRequest = Net.WebRequest.Create("ftp://" & config(0) & "/" & percorso)
        richiesta.Credentials = New Net.NetworkCredential(config(1), config(2))
        richiesta.Method = metodo
        Return richiesta
    End Function

    Private Function Elenco(ByVal cartella As String) As List(Of String)
        ' The listing comes back one name per line; splitting on both CR and LF and dropping empty
        ' entries handles either line ending, and GetFileName strips any folder prefix the server
        ' puts on a name, so an empty folder gives an empty list.
        Using risposta = Ftp(cartella & "/", Net.WebRequestMethods.Ftp.ListDirectory).GetResponse(), lettore As New IO.StreamReader(risposta.GetResponseStream())
            Return lettore.ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(n) IO.Path.GetFileName(n)).ToList()
        End Using
    End Function

    <SetUp>
    Public Sub SvuotaLeCartelle()
        ' As a SetUp step this runs before each test, so the export counts see only files made by
        ' that test and no earlier upload is left waiting in import.
        For Each cartella In {"import", "export"}
            For Each nome In Elenco(cartella)
                Ftp(cartella & "/" & nome, Net.WebRequestMethods.Ftp.DeleteFile).GetResponse().Close()
            Next
        Next
    End Sub

    Private Function Invio() As SELL.Form4
        Dim f As New SELL.Form4
        ' Button12 is set visible because PerformClick does nothing on a button that cannot be
        ' selected, and a hidden one cannot.
        f.Button12.Visible = True
        f.Show()
        Return f
    End Function

    <Test>
    Public Sub LOrdineConfermatoVieneInviato()
        Dim acquisto = Ordine()
        Aggiungi(acquisto, "A001", "3", "")
        acquisto.Button7.PerformClick()
        acquisto.Button12.PerformClick()
        Dim rifdoc = Valore("SELECT rifdoc FROM oc_testata")

        Dim f = Invio()
        ' The first grid row must be the order just confirmed, matched by its rifdoc.
        Assert.That(f.DataGridView1.Rows(0).Cells(0).Value, [Is].EqualTo(rifdoc))
        f.Button12.PerformClick()
        Dim nomi = Elenco("export")
        Assert.That(nomi.Single(), Does.Match("^SEL_[0-9]{14}\.zip$"))
        Dim dati As New IO.MemoryStream
        Using risposta = Ftp("export/" & nomi(0), Net.WebRequestMethods.Ftp.DownloadFile).GetResponse()
            risposta.GetResponseStream().CopyTo(dati)
        End Using
        ' CopyTo leaves the stream at its end, and the zip is read from the current position, so
        ' it must be rewound first.
        dati.Position = 0
        Using zip = ZipFile.Read(dati)
            ' Splitting only on LF with empty entries removed means a trailing newline adds no
            ' element, e.g. "h\nr\n" gives two lines.
            Dim testo = Function(nome As String)
                            Dim contenuto As New IO.MemoryStream
                            zip(nome).Extract(contenuto)
                            contenuto.Position = 0
                            Return New IO.StreamReader(contenuto).ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                        End Function
            Dim testata = testo("oc_testata.txt")
            Assert.That(testata(0), Does.StartWith("rifdoc" & vbTab & "cliente" & vbTab & "data"))
            ' Skip(1).Single requires exactly one data row after the header line.
            Assert.That(testata.Skip(1).Single(), Does.StartWith(rifdoc & vbTab & "C00000001" & vbTab))
            Dim corpo = testo("oc_corpo.txt")
            ' Two lines means the header plus one row for the single article added.
            Assert.That(corpo.Length, [Is].EqualTo(2))
            Assert.That(corpo(1).Split(vbTab)(3), [Is].EqualTo("A001"))
        End Using
        ' After a send the order is flagged, the grid empties, and a second click reports nothing
        ' to send and uploads no second file.
        Assert.That(Valore("SELECT export FROM oc_testata"), [Is].EqualTo("SI"))
        Assert.That(f.DataGridView1.Rows.Count, [Is].EqualTo(0))
        f.Button12.PerformClick()
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Nessun ordine da inviare"))
        Assert.That(Elenco("export").Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub LAggiornamentoRicevutoCambiaIlCatalogo()
        Dim dati As New IO.MemoryStream
        Using zip As New ZipFile
            ' Each entry is tab-separated text with a header row and LF line endings.
            zip.AddEntry("imp_arti.txt", "CKY_ART" & vbTab & "CDS_ART" & vbTab & "CKY_MERC" & vbTab & "NGB_IVA" & vbLf & "A004" & vbTab & "OLIO EXTRAVERGINE" & vbTab & "0201" & vbTab & "22" & vbLf, Text.Encoding.UTF8)
            zip.AddEntry("imp_arti_listini.txt", "CKY_ART" & vbTab & "PRG_LISTINI" & vbTab & "NPZ_LIS" & vbLf & "A004" & vbTab & "1" & vbTab & "7.5" & vbLf, Text.Encoding.UTF8)
            ' The \N note value must arrive as SQL NULL, as checked below.
            zip.AddEntry("imp_artm_note.txt", "CKY_ART" & vbTab & "CDS_NOTA" & vbLf & "A004" & vbTab & "\N" & vbLf, Text.Encoding.UTF8)
            zip.Save(dati)
        End Using
        Using flusso = Ftp("import/ERP_1.zip", Net.WebRequestMethods.Ftp.UploadFile).GetRequestStream()
            ' WriteTo copies the whole buffer whatever its Position, so no rewind is needed after
            ' Save.
            dati.WriteTo(flusso)
        End Using

        Dim f As New SELL.sync
        f.Show()
        f.Button1.PerformClick()
        ' One line per file in this order, each counting data rows without the header.
        Assert.That(f.ListBox1.Items.Cast(Of String)(), [Is].EqualTo({"imp_arti: 1 righe", "imp_arti_listini: 1 righe", "imp_artm_note: 1 righe"}))
        Assert.That(Valore("SELECT CDS_NOTA IS NULL FROM imp_artm_note WHERE CKY_ART = 'A004'"), [Is].EqualTo("1"))

        Dim catalogo = Ordine()
        Assert.That(catalogo.DataGridView1.Rows(0).Cells(0).Value, [Is].EqualTo("A004"))
        ' Column 7 must show the price 7.5 from imp_arti_listini.
        Assert.That(catalogo.DataGridView1.Rows(0).Cells(7).Value, [Is].EqualTo("7.5"))
    End Sub

    <Test>
    Public Sub ConLaPasswordSbagliataNienteCambia()
        ' These rows give the send something to try and let the final count show that the failed
        ' receive left imp_pico as it was.
        Sql("INSERT INTO oc_testata (rifdoc, cliente, export) VALUES ('C0000000101/12/2026 10:00:00', 'C00000001', 'NO')")
        Sql("INSERT INTO imp_pico (ID, CKY_CNT, CDS_DESCTO) VALUES ('2', 'C00000002', 'ALTRO')")
        Sql("UPDATE config SET pw_ftp = 'sbagliata'")
        Dim f = Invio()
        f.Button12.PerformClick()
        ' 530 is the FTP reply for a refused login.
        Assert.That(Messaggi.Testi.Last(), Does.Contain("530"))
        Assert.That(Valore("SELECT export FROM oc_testata"), [Is].EqualTo("NO"))
        Dim ricevi As New SELL.sync
        ricevi.Show()
        ricevi.Button1.PerformClick()
        Assert.That(Messaggi.Testi.Count, [Is].EqualTo(2))
        Assert.That(Valore("SELECT COUNT(*) FROM imp_pico"), [Is].EqualTo("2"))
    End Sub
End Class
