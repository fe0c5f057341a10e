''' <summary>
''' Exercises the configuration form against the test database each test starts from. It covers
''' reading settings by key, saving the form's fields with Button12, creating the config table or
''' the whole IMP_RP schema, and backup and restore. Each test opens its own form with Show so the
''' load code fills the fields. It then calls handlers by name and checks the texts Messaggi
''' collected and the rows left in the database. Open connections are compared with the count at the
''' start, so a read that leaves one open makes the test fail.
''' </summary>
Public Class ConfigurazioneTest
    Inherits Prova

    Private ReadOnly Property Config As SELL.Configurazione
        Get
            ' Key lookups go through the project's default instance of the form, not through the
            ' instances the tests create.
            Return SELL.My.MyProject.Forms.Configurazione
        End Get
    End Property

    <Test>
    Public Sub ConfigLeggeLaRigaEUnaChiaveSenzaColonnaTornaSeStessa()
        Dim aperte = ConnessioniDiPartenza()
        Assert.That({Config.CONFIG("10"), Config.CONFIG("11"), Config.CONFIG("12"), Config.CONFIG("13"), Config.CONFIG("14")}, [Is].EqualTo({"localhost", "IMP_RP", "3306", "root", "root"}))
        Sql("UPDATE config SET accisa = 'SI'")
        Assert.That(Config.CONFIG("25"), [Is].EqualTo("SI"))
        ' Keys 33 and 07 are expected to come back as the key text itself, the case the test name
        ' describes.
        Assert.That(Config.CONFIG("33"), [Is].EqualTo("33"))
        Assert.That(Config.CONFIG("07"), [Is].EqualTo("07"))
        ' Waits for the open connections to drop back to the starting count, so every CONFIG read
        ' above must close what it opened.
        Assert.That(Attendi(Function() Connessioni() <= aperte), [Is].True)
    End Sub

    <Test>
    Public Sub SalvaScriveLeSchedeECaricaLeRilegge()
        Dim f As New SELL.Configurazione
        f.Show()
        ' The fields start from the seeded config row.
        Assert.That({f.TextBox1.Text, f.TextBox14.Text, f.TextBox4.Text, f.TextBox2.Text, f.TextBox5.Text, f.TextBox15.Text, f.ComboBox8.Text, f.ComboBox15.Text}, [Is].EqualTo({"localhost", "IMP_RP", "root", "root", "localhost:2121", "SEL", "NO", "SI"}))
        f.TextBox15.Text = "ABC"
        f.TextBox13.Text = "uscita"
        f.ComboBox8.Text = "SI"
        f.ComboBox4.Text = "SI"
        Chiama(f, "Button12_Click")
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Parametri Correttamente Modificati"))
        ' Saving updates the single existing row instead of adding another.
        Assert.That(Valore("SELECT COUNT(*) FROM config"), [Is].EqualTo("1"))
        Assert.That({Config.CONFIG("20"), Config.CONFIG("19"), Config.CONFIG("25"), Config.CONFIG("21"), Config.CONFIG("11"), Config.CONFIG("15")}, [Is].EqualTo({"ABC", "uscita", "SI", "SI", "IMP_RP", "localhost:2121"}))
    End Sub

    <Test>
    Public Sub UnSalvataggioNonRiuscitoLasciaLaRigaEIlModulo()
        Dim f As New SELL.Configurazione
        f.Show()
        ' A four-letter code makes the save fail: the error names the siglazie column, the form
        ' stays open and the stored code stays SEL.
        f.TextBox15.Text = "ABCD"
        Chiama(f, "Button12_Click")
        Assert.That(Messaggi.Testi.Last(), Does.Contain("siglazie"))
        Assert.That(Messaggi.Testi, Has.No.Member("Parametri Correttamente Modificati"))
        Assert.That(f.Visible, [Is].True)
        Assert.That(Valore("SELECT siglazie FROM config"), [Is].EqualTo("SEL"))
    End Sub

    <Test>
    Public Sub LaTabellaCreataSuUnArchivioNuovoSiSalva()
        Sql("DROP TABLE config")
        Dim f As New SELL.Configurazione
        f.Show()
        f.TextBox1.Text = "localhost"
        f.TextBox14.Text = "IMP_RP"
        f.TextBox4.Text = "root"
        f.TextBox2.Text = "root"
        ' With the table dropped, Button1 creates it, and the save that follows must then write
        ' the new row.
        Chiama(f, "Button1_Click")
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Tabella Creata con successo!!!"))
        f.ComboBox15.Text = "SI"
        Chiama(f, "Button12_Click")
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Parametri Correttamente Modificati"))
        Assert.That(Config.CONFIG("32"), [Is].EqualTo("SI"))
    End Sub

    <Test>
    Public Sub UpdateArchiviSulloSchemaAttualeMostraIlSuoEsito()
        Dim f As New SELL.Configurazione
        f.Show()
        Chiama(f, "Button1_Click")
        ' On the current schema Button1 still reports its outcome, whose text mentions
        ' user_aut_mail.
        Assert.That(Messaggi.Testi.Last(), Does.Contain("user_aut_mail"))
    End Sub

    <Test>
    Public Sub BackupERestoreRiportanoUnaRigaCancellata()
        IO.File.Delete("backup/archivi.sql")
        Dim f As New SELL.Configurazione
        f.Show()
        Chiama(f, "Button2_Click")
        ' Backup and restore finish outside the test's own flow, so Attendi polls first for the
        ' dump's closing marker and then for the deleted row.
        Assert.That(Attendi(Function() IO.File.ReadAllText("backup/archivi.sql").Contains("Dump completed")), [Is].True)
        Sql("DELETE FROM imp_pico")
        Chiama(f, "Button3_Click")
        Assert.That(Attendi(Function() Valore("SELECT CDS_DESCTO FROM imp_pico") = "BAR ROSSI"), [Is].True)
    End Sub

    <Test>
    Public Sub CreazioneArchiviCreaIMP_RP()
        Sql("DROP DATABASE IMP_RP")
        Dim f As New SELL.Configurazione
        f.Show()
        Chiama(f, "Button4_Click")
        Assert.That(Attendi(Function() Valore("SELECT siglazie FROM config") = "SEL"), [Is].True)
        ' The rebuilt schema is expected to hold 22 tables.
        Assert.That(Valore("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'imp_rp'"), [Is].EqualTo("22"))
    End Sub
End Class
