''' <summary>
''' Checks the login form: licence gating, the credential checks of Button1 and Button2, and opening
''' the licence and configuration forms. It also covers the archive update of Button5 and the
''' connection label set by Timer1. The licence form writes licenza.dll as three lines and the login
''' form reads it back on load. TearDown deletes the file so no test inherits another's licence.
''' </summary>
Public Class LoginTest
    Inherits Prova

    <TearDown>
    Public Sub TogliLicenza()
        IO.File.Delete("licenza.dll")
    End Sub

    ''' <summary>
    ''' Returns a fresh, shown login form, so its load code has already run the licence check before
    ''' any assertion.
    ''' </summary>
    Private Function Apri() As SELL.login
        Dim f As New SELL.login
        f.Show()
        Return f
    End Function

    <Test>
    Public Sub SenzaLicenzaRifiutaEntra()
        ' Deleted up front as well, so the check fails even if the file was left by something
        ' outside these tests.
        IO.File.Delete("licenza.dll")
        Dim f = Apri()
        Assert.That(Messaggi.Testi, Has.Member("File di Licenza non trovato"))
        ' Without a licence, only Button4, the licence activation, stays usable.
        Assert.That(f.Button4.Visible, [Is].True)
        Assert.That(f.Button1.Enabled, [Is].False)
        Assert.That(f.Button2.Enabled, [Is].False)
        Assert.That(f.Button3.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub LicenzaScrittaMostraIntestatarioMaNonAttiva()
        Dim attiva As New SELL.licenza
        attiva.Show()
        attiva.TextBox1.Text = "ACME SRL"
        attiva.TextBox2.Text = "CODICE-PROVA"
        attiva.TextBox3.Text = "01234567890"
        attiva.Button1.PerformClick()
        ' Button1 of the licence form writes the three fields one per line, in field order.
        Assert.That(IO.File.ReadAllLines("licenza.dll"), [Is].EqualTo({"ACME SRL", "CODICE-PROVA", "01234567890"}))

        Dim f = Apri()
        Assert.That(f.Label9.Text, [Is].EqualTo("Licenza Intestata: ACME SRL - 01234567890"))
        ' A written licence file shows its holder and number in Label9 but still leaves the enter
        ' button disabled.
        Assert.That(f.Button1.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub AttivaLicenzaApreLicenza()
        Dim f = Apri()
        f.Button4.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of SELL.licenza)().Count(), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub EntraApreIlLoaderDellAgente()
        Dim f = Apri()
        f.TextBox1.Text = "mrossi"
        f.TextBox2.Text = "segreta"
        Chiama(f, "Button1_Click")
        ' A successful login opens exactly one loader, fills its AGENTE label from the agent's
        ' record and hides the login form.
        Dim sell = Application.OpenForms.OfType(Of SELL.loader)().Single()
        Assert.That(sell.AGENTE.Text, [Is].EqualTo("Mario Rossi"))
        Assert.That(f.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub EntraRifiutaCampiVuotiECredenzialiErrate()
        Dim f = Apri()
        ' Both empty fields are flagged through ErrorProvider1 by a single click.
        Chiama(f, "Button1_Click")
        Assert.That(f.ErrorProvider1.GetError(f.TextBox1), [Is].EqualTo("Utente Obbligatorio"))
        Assert.That(f.ErrorProvider1.GetError(f.TextBox2), [Is].EqualTo("Password Obbiglatoria"))
        f.TextBox1.Text = "mrossi"
        f.TextBox2.Text = "sbagliata"
        Chiama(f, "Button1_Click")
        ' A wrong password shows an error text and opens no loader.
        Assert.That(Messaggi.Testi.Last(), Does.StartWith("nx050001"))
        Assert.That(Application.OpenForms.OfType(Of SELL.loader)().Count(), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ConfigurazioniSoloConLaCoppiaDelCodice()
        Dim f = Apri()
        f.TextBox1.Text = "mrossi"
        f.TextBox2.Text = "segreta"
        Chiama(f, "Button2_Click")
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Credenziali Errate"))
        Assert.That(Application.OpenForms.OfType(Of SELL.Configurazione)().Count(), [Is].EqualTo(0))
        ' Only the configuration pair opens the configuration form, and the spaces around the user
        ' name do not stop it.
        f.TextBox1.Text = " sell "
        f.TextBox2.Text = "<CONFIG_PASSWORD>"
        Chiama(f, "Button2_Click")
        Assert.That(Application.OpenForms.OfType(Of SELL.Configurazione)().Count(), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub AggiornamentoArchiviRicreaPicoEProdotti()
        ' Drops the prodotti view and a column of imp_rudt, so Button5 has both to recreate.
        Sql("DROP VIEW prodotti")
        Sql("ALTER TABLE imp_rudt DROP COLUMN IF EXISTS IFL_ESPLITPAG")
        Dim f = Apri()
        Chiama(f, "Button5_Click")
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Archivio Aggiornato con successo!!!"))
        ' After the update imp_pico is empty, the view lists six products and the dropped column
        ' is back.
        Assert.That(Valore("SELECT COUNT(*) FROM imp_pico"), [Is].EqualTo("0"))
        Assert.That(Valore("SELECT COUNT(*) FROM prodotti"), [Is].EqualTo("6"))
        Assert.That(Valore("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = 'imp_rp' AND table_name = 'imp_rudt' AND column_name = 'IFL_ESPLITPAG'"), [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub SenzaReteLaConnessioneNonEDisponibile()
        Dim f = Apri()
        ' Cleared first, so the assertion sees only the text written by this tick.
        f.Label10.Text = ""
        Chiama(f, "Timer1_Tick")
        Assert.That(f.Label10.Text, [Is].EqualTo(" Connessione non Disponibile"))
        Assert.That(f.Label10.ForeColor, [Is].EqualTo(Color.Red))
    End Sub
End Class
