''' <summary>
''' Drives the order form for a client through the catalogue of the client's price list, group and
''' text searches and the remembered selection. It also covers the article details, line totals, the
''' cart and its totals, saving the cart, and confirming the order into oc_testata and oc_corpo.
''' Config flags written with Sql before the form opens decide which controls and charges (accisa,
''' colli, omaggi) take part, so each test sets them first. Group navigation builds buttons in
''' Panel2 at run time, and the photo helper writes images into a foto folder that TearDown removes.
''' The expected totals below are worked out from the seeded prices, discounts and charges.
''' </summary>
Public Class OrdineTest
    Inherits Prova

    <Test>
    Public Sub IlCatalogoDelListinoDelCliente()
        Dim f = Ordine()
        ' The catalogue lists A001, A003, A002 in that order, and column 7 carries 10, 2 and 5 for
        ' them, the prices the cart totals below rely on.
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A001", "A003", "A002"}))
        Assert.That(Codici(f.DataGridView1, 7), [Is].EqualTo({"10", "2", "5"}))
        Assert.That(f.Label88.Text, [Is].EqualTo("1"))
        Assert.That(f.Label87.Text, [Is].EqualTo("3"))
    End Sub

    <Test>
    Public Sub AllApertureApplicaLaConfigurazioneECaricaCarrelloEFiltri()
        ' Every flag is written before the form is created, so the form picks them up when it
        ' opens.
        Sql("UPDATE config SET costi = 'SI', totdoc_visible = 'NO', accisa = 'SI', colli = 'SI', omaggi = 'SI', vis_esis = 'SI', mod_prezzo = 'NO', mod_sconto = 'SI'")
        ' A saved cart row for the client, so the form must refill the cart grid on opening, with
        ' the stored imposta 6 coming back in column 9.
        Sql("INSERT INTO carrello (cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva, imposta, contrassegno, omaggi, conf_omaggi) VALUES ('C00000001', 'A001', 'ACQUA NATURALE 1L', '6', '2', '10', '5', '22', '6', '3', '1', '6')")
        Dim f = Ordine()
        ' mod_prezzo NO disables the price box TextBox6, while mod_sconto SI leaves the discount
        ' box TextBox2 enabled.
        Assert.That({f.Button18.Visible, f.Button20.Visible, f.Panel31.Top = 215, f.Panel30.Visible, f.Panel34.Visible, f.TextBox17.Visible, f.TextBox6.Enabled, f.TextBox2.Enabled}, [Is].EqualTo({True, False, True, True, True, True, False, True}))
        Assert.That({f.Label99.Text, f.Label98.Text, f.Label100.Text}, [Is].EqualTo({"SI", "SI", "SI"}))
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001"}))
        Assert.That(Codici(f.DataGridView2, 9), [Is].EqualTo({"6"}))
        Assert.That(Codici(f.DataGridView4, 1), [Is].EqualTo({"01", "02"}))
        Assert.That(Codici(f.DataGridView3, 1), [Is].EqualTo({"01", "02"}))
        ' The on-screen keyboard runs as a separate xvkbd process, so Attendi waits for it to
        ' appear.
        Assert.That(Attendi(Function() Process.GetProcessesByName("xvkbd").Length > 0), [Is].True)
    End Sub
    Private Sub Premi(ByVal f As SELL.Form1, ByVal testo As String)
        ' Group buttons exist only at run time, so they are found by caption; First throws if no
        ' button has that caption.
        f.Panel2.Controls.OfType(Of Button)().First(Function(b) b.Text = testo).PerformClick()
    End Sub

    <Test>
    Public Sub IGruppiApronoISottogruppiEUnSottogruppoISuoiArticoli()
        Dim f = Ordine()
        f.Button4.PerformClick()
        ' Button4 fills Panel2 with one button per group plus Chiudi, and a group button replaces
        ' them with its subgroups.
        Assert.That(f.Panel2.Controls.OfType(Of Button)().Select(Function(b) b.Text), [Is].EqualTo({"BEVANDE", "ALIMENTARI", "Chiudi"}))
        Premi(f, "BEVANDE")
        Assert.That(f.Panel2.Controls.OfType(Of Button)().Select(Function(b) b.Text), [Is].EqualTo({"ACQUE", "VINI", "Chiudi"}))
        Premi(f, "VINI")
        ' Picking a subgroup closes the panel and leaves only that subgroup's articles.
        Assert.That(f.Panel2.Visible, [Is].False)
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A002"}))
    End Sub

    <Test>
    Public Sub LaRicercaPerTesto()
        Dim f = Ordine()
        f.Button5.PerformClick()
        f.TextBox3.Text = "spag"
        ' Enter in TextBox3 runs the search, which leaves only A003 and hides Panel1.
        Tasto(f, "TextBox3_KeyDown", Keys.Enter)
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A003"}))
        Assert.That(f.Panel1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ConSoloDisponibiliGliArticoliSenzaGiacenzaNonCompaiono()
        ' With disponibili SI, A002 is hidden, both from the opening catalogue and from a text
        ' search that would otherwise find it.
        Sql("UPDATE config SET disponibili = 'SI'")
        Dim f = Ordine()
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A001", "A003"}))
        f.Button5.PerformClick()
        f.TextBox3.Text = "vino"
        Tasto(f, "TextBox3_KeyDown", Keys.Enter)
        Assert.That(Codici(f.DataGridView1), [Is].Empty)
    End Sub

    <Test>
    Public Sub IFiltriDiGruppoESottogruppo()
        Dim f = Ordine()
        f.Button30.PerformClick()
        f.Button28.PerformClick()
        ' Button28 clears every filter choice, so applying with Button31 shows nothing.
        f.Button31.PerformClick()
        Assert.That(Codici(f.DataGridView1), [Is].Empty)
        f.Button30.PerformClick()
        f.Button29.PerformClick()
        ' After Button29 selects everything again, unchecking the second group leaves A001 and
        ' A002.
        f.DataGridView4.Rows(1).Cells(0).Value = False
        f.Button31.PerformClick()
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A001", "A002"}))
    End Sub

    <Test>
    Public Sub LaRicercaRicordata()
        Dim f = Ordine()
        f.Button19.PerformClick()
        ' Recalling before anything is memorised shows only a warning.
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Att. Nessuna selezione memorizzata"))
        f.Button4.PerformClick()
        Premi(f, "BEVANDE")
        Premi(f, "ACQUE")
        ' Button16 memorises the ACQUE selection and Button25 returns to the full list of three
        ' articles.
        f.Button16.PerformClick()
        f.Button25.PerformClick()
        Assert.That(Codici(f.DataGridView1).Count, [Is].EqualTo(3))
        f.Button19.PerformClick()
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A001"}))
        ' The last row of all the articles remembered, then two articles gone from the catalogue.
        f.Button25.PerformClick()
        f.Button16.PerformClick()
        f.Button16.PerformClick()
        Sql("DELETE FROM imp_arti WHERE CKY_ART <> 'A002'")
        Dim mostrati = Messaggi.Testi.Count
        f.Button19.PerformClick()
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A002"}))
        ' The recall shows the one article left and adds exactly one message for the missing ones.
        Assert.That(Messaggi.Testi.Count, [Is].EqualTo(mostrati + 1))
    End Sub
    Private Function Foto(ByVal nome As String) As Image
        ' Saves a blank 4x4 bitmap as foto/name.jpg, the file the form is expected to find by
        ' article code or alias, and returns it loaded from disk.
        IO.Directory.CreateDirectory("foto")
        Using immagine As New Bitmap(4, 4)
            immagine.Save("foto/" & nome & ".jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Return Image.FromFile("foto/" & nome & ".jpg")
    End Function

    <TearDown>
    Public Sub TogliFoto()
        ' Deletes the whole folder, so photos do not carry over to the next test.
        If IO.Directory.Exists("foto") Then IO.Directory.Delete("foto", True)
    End Sub

    <Test>
    Public Sub SpostandosiSiVedonoIDatiDellArticolo()
        ' A past order line whose rifdoc joins the client code and a timestamp; the form shows its
        ' price and discount as the last ones and the timestamp in GroupBox6.
        Sql("INSERT INTO oc_corpo (rifdoc, cliente, prodotto, prezzo, SCONTO) VALUES ('C0000000101/12/2026 10:00:00', 'C00000001', 'A001', '9.5', '7')")
        Dim f = Ordine()
        Scegli(f, "A001")
        Assert.That({f.Label3.Text, f.Label2.Text, f.Label89.Text}, [Is].EqualTo({"A001", "ACQUA NATURALE 1L", "C1"}))
        Assert.That({f.Label33.Text, f.GroupBox6.Text, f.TextBox6.Text, f.TextBox2.Text}, [Is].EqualTo({"Prezzo: 9.5 Sconto: 7% ", "Ultimo Prezzo del 01/12/2026 10:00:00", "9.5", "7"}))
        Assert.That({f.Label26.Text, f.Label30.Text, f.Label66.Text, f.Label65.Text}, [Is].EqualTo({"90", "93", "10", "7"}))
        Assert.That({f.Label15.Text, f.Label18.Text, f.Label19.Text}, [Is].EqualTo({"6", "3", "480"}))
        Tasto(f, "TextBox1_KeyDown", Keys.Right)
        ' Moving right reaches A003, which has no past order, so its last price shows as a dash.
        Assert.That({f.Label3.Text, f.Label33.Text, f.Label30.Text, f.Label15.Text}, [Is].EqualTo({"A003", "-", "10", ""}))
        ' Button17 goes back to A001 and restores its last discount in TextBox2.
        f.Button17.PerformClick()
        Assert.That({f.Label3.Text, f.Label33.Text, f.TextBox2.Text}, [Is].EqualTo({"A001", "Prezzo: 9.5 Sconto: 7% ", "7"}))
    End Sub

    <Test>
    Public Sub LoScontoDallaCategoriaDelClienteAltrimentiDalListino()
        Dim f = Ordine()
        Vai(f, "A003")
        ' A003 and A001 take the client category discount 10+ 5, while A002 falls back to its list
        ' discount 3+2.
        Assert.That(f.TextBox2.Text, [Is].EqualTo("10+ 5"))
        Vai(f, "A002")
        Assert.That(f.TextBox2.Text, [Is].EqualTo("3+2"))
        Vai(f, "A001")
        Assert.That(f.TextBox2.Text, [Is].EqualTo("10+ 5"))
    End Sub

    <Test>
    Public Sub LaFotoPerCodiceOPerAlias()
        Foto("A001")
        Foto("pasta")
        ' A003 has no photo under its own code but an alias pointing at the pasta photo; A002 has
        ' neither, so its picture is cleared.
        Sql("INSERT INTO imp_alias (CKY_ART, CDS_ALIAS) VALUES ('A003', 'pasta')")
        Dim f = Ordine()
        Vai(f, "A003")
        Assert.That(f.PictureBox1.BackgroundImage, [Is].Not.Null)
        Vai(f, "A002")
        Assert.That(f.PictureBox1.BackgroundImage, [Is].Null)
        Vai(f, "A001")
        Assert.That(f.PictureBox1.BackgroundImage, [Is].Not.Null)
    End Sub
    <Test>
    Public Sub ITotaliDiRiga()
        Dim f = Ordine()
        Scegli(f, "A001")
        ' Worked line: price 10 less 10% is 9, less 5% is 8,55 per unit, so 2 units give 17,1;
        ' Label97 shows the unit figure and Label51 shows no charges.
        f.TextBox2.Text = "10+5"
        f.TextBox1.Text = "2"
        Assert.That({f.Label8.Text, f.Label97.Text, f.Label51.Text}, [Is].EqualTo({"€ 17,1", "€ 8,55", "€ 0,000"}))
        f.TextBox6.Text = "12"
        f.TextBox1.Text = "3"
        ' With price 12: 12 × 0,9 × 0,95 = 10,26, times 3 is 30,78; Label45 is 12 raised by 22%,
        ' 14,64.
        Assert.That(f.Label8.Text, [Is].EqualTo("€ 30,78"))
        Assert.That(f.Label45.Text, [Is].EqualTo("€ 14,64"))
        f.TextBox1.Text = ""
        ' An empty quantity counts as zero once TextBox6 is validated.
        Chiama(f, "TextBox6_Validated")
        Assert.That(f.Label8.Text, [Is].EqualTo("€ 0"))
    End Sub

    <Test>
    Public Sub ITotaliDiRigaConColliEAccisa()
        Sql("UPDATE config SET colli = 'SI', accisa = 'SI'")
        Dim f = Ordine()
        Scegli(f, "A001")
        f.TextBox2.Text = "10+5"
        f.TextBox1.Text = "2"
        ' With colli on, the line is multiplied by the pack of 6 (17,1 × 6 = 102,6); Label51's
        ' 108,000 is (imposta 6 + contrassegno 3) × 2 × 6, and Label97's 210,600 is 102,6 +
        ' 108,000.
        Assert.That({f.Label8.Text, f.Label97.Text, f.Label51.Text}, [Is].EqualTo({"€ 102,6", "€ 210,600", "€ 108,000"}))
        f.TextBox17.Text = ""
        ' Emptying the pack box removes the multiplier, giving back 17,1.
        Assert.That(f.Label8.Text, [Is].EqualTo("€ 17,1"))
        ' With omaggi on, an empty free-goods pack box takes nothing from the charges.
        Sql("UPDATE config SET omaggi = 'SI'")
        Dim g = Ordine()
        Scegli(g, "A001")
        g.TextBox16.Text = ""
        g.TextBox2.Text = "10+5"
        g.TextBox1.Text = "2"
        Assert.That(g.Label51.Text, [Is].EqualTo("€ 108,000"))
    End Sub

    <Test>
    Public Sub AggiungereAlCarrello()
        Dim f = Ordine()
        Scegli(f, "A001")
        f.TextBox1.Text = "2"
        ' F12 in TextBox2 adds the article with price 10 and the default discount 10+ 5, then
        ' clears both boxes.
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001"}))
        Assert.That({f.DataGridView2.Rows(0).Cells(0).Value, f.DataGridView2.Rows(0).Cells(4).Value, f.DataGridView2.Rows(0).Cells(5).Value, f.DataGridView2.Rows(0).Cells(6).Value}, [Is].EqualTo({"C00000001", 2, "10", "10+ 5"}))
        Assert.That({f.TextBox1.Text, f.TextBox2.Text}, [Is].EqualTo({"", ""}))
        f.TextBox1.Text = "5"
        f.TextBox2.Text = "3"
        ' Enter on an article already in the cart updates its row instead of adding one, then
        ' moves on to the next article, A003.
        Tasto(f, "TextBox2_KeyDown", Keys.Enter)
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001"}))
        ' The quantity cell holds an Integer after a new line but the typed text after an update.
        Assert.That({f.DataGridView2.Rows(0).Cells(4).Value, f.DataGridView2.Rows(0).Cells(6).Value, f.Label3.Text}, [Is].EqualTo({"5", "3", "A003"}))
        f.TextBox1.Text = "0"
        ' A zero quantity adds nothing and clears the box.
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001"}))
        Assert.That(f.TextBox1.Text, [Is].EqualTo(""))
        ' With no article code in Label3, the add is refused with a message.
        f.Label3.Text = ""
        f.TextBox1.Text = "1"
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("Articolo non selezionato...azione non possibile!!!"))
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001"}))
    End Sub

    <Test>
    Public Sub DopoOgniCaricamentoSiVedeLaRigaScelta()
        Dim f = Ordine()
        f.TextBox1.Text = "2"
        ' With no article picked, the first catalogue row, A001, is the one added.
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That({f.DataGridView2.Rows(0).Cells(1).Value, f.DataGridView2.Rows(0).Cells(5).Value, f.DataGridView2.Rows(0).Cells(6).Value}, [Is].EqualTo({"A001", "10", "10+ 5"}))
        f.Button17.PerformClick()
        f.Button19.PerformClick()
        ' After a recall, the chosen row's details, including Label59, are shown again.
        Assert.That({f.Label3.Text, f.Label59.Text}, [Is].EqualTo({"A001", "C.Ult.:0.3"}))
        f.Button5.PerformClick()
        f.TextBox3.Text = "e"
        Tasto(f, "TextBox3_KeyDown", Keys.Enter)
        ' A search keeps A001 current and reloads its details.
        Assert.That(Codici(f.DataGridView1), [Is].EqualTo({"A001", "A003"}))
        Assert.That({f.Label3.Text, f.Label2.Text, f.Label89.Text, f.Label59.Text}, [Is].EqualTo({"A001", "ACQUA NATURALE 1L", "C1", "C.Ult.:0.3"}))
    End Sub

    <Test>
    Public Sub ConBloccaArticoliLaQuantitaOltreLaDisponibilitaERifiutata()
        Sql("UPDATE config SET blocca_art = 'SI'")
        Dim f = Ordine()
        Vai(f, "A001")
        Vai(f, "A003")
        f.TextBox1.Text = "11"
        ' With blocca_art on, 11 exceeds A003's available quantity, so the add is refused, the
        ' cart stays empty and 11 stays in the box for correction; 10 is accepted.
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That(Messaggi.Testi.Last(), Does.StartWith("Attenzione Q.tà selezionata superiore alla Disp.Lorda"))
        Assert.That(Codici(f.DataGridView2), [Is].Empty)
        Assert.That(f.TextBox1.Text, [Is].EqualTo("11"))
        f.TextBox1.Text = "10"
        Tasto(f, "TextBox2_KeyDown", Keys.F12)
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A003"}))
    End Sub
    <Test>
    Public Sub ITotaliDelCarrelloConPagamentoETrasporto()
        Dim f = Ordine()
        ' Cart worked out: 17,10 for A001 plus ten A003 at 2, giving 20,00, makes 37,10; Label46's
        ' 41,66 is that plus Label36's 4,56.
        Aggiungi(f, "A001", "2", "10+5")
        Aggiungi(f, "A003", "10", "")
        f.Button7.PerformClick()
        Assert.That(f.Panel3.Visible, [Is].True)
        Assert.That({f.Label41.Text, f.Label36.Text, f.Label46.Text}, [Is].EqualTo({"37,10", "4,56", "41,66"}))
        ' The client's only payment, RB-60;2, puts RB in Label70 and a 2% discount in Label112:
        ' 37,10 × 0,98 = 36,36.
        Assert.That(f.ComboBox1.Items.Cast(Of String)(), [Is].EqualTo({"RB-60;2"}))
        f.ComboBox1.SelectedIndex = 0
        Assert.That({f.Label70.Text, f.Label112.Text, f.Label41.Text}, [Is].EqualTo({"RB", "2", "36,36"}))
        ' Transport 5 adds to the base, 36,36 + 5 = 41,36, and 46,93 is that plus 5,57.
        f.TextBox9.Text = "5"
        Assert.That({f.Label41.Text, f.Label36.Text, f.Label46.Text}, [Is].EqualTo({"41,36", "5,57", "46,93"}))
    End Sub

    <Test>
    Public Sub ICostiDiAccisaNelCarrello()
        Sql("UPDATE config SET accisa = 'SI'")
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "")
        f.Button7.PerformClick()
        ' 20,00 of goods, imposta 6 × 2 = 12 and contrassegno 3 × 2 = 6; Label46's 46,36 is their
        ' sum of 38 raised by 22%.
        Assert.That({f.Label41.Text, f.Label79.Text, f.Label82.Text, f.Label46.Text}, [Is].EqualTo({"20,00", "12", "6", "46,36"}))
        ' A line without free goods, with colli and omaggi on as well.
        Sql("UPDATE config SET colli = 'SI', omaggi = 'SI'")
        ' A row with confezione 1, an empty sconto and no omaggi columns must still give the same
        ' charges once colli and omaggi are on.
        Sql("INSERT INTO carrello (cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva, imposta, contrassegno) VALUES ('C00000002', 'A001', 'ACQUA NATURALE 1L', '1', '2', '10', '', '22', '6', '3')")
        Dim g = Ordine("C00000002")
        Assert.That({g.Label79.Text, g.Label82.Text}, [Is].EqualTo({"12", "6"}))
    End Sub

    <Test>
    Public Sub CancellareScontareEScorrereIlCarrello()
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "5")
        Aggiungi(f, "A003", "10", "")
        Aggiungi(f, "A002", "1", "")
        f.Button7.PerformClick()
        f.DataGridView2.CurrentCell = f.DataGridView2.Rows(0).Cells(0)
        ' Button2 moves the current row down from the first one.
        f.Button2.PerformClick()
        Assert.That(f.DataGridView2.CurrentCell.RowIndex, [Is].EqualTo(1))
        ' Button26 deletes the current row, A003.
        f.Button26.PerformClick()
        Assert.That(Codici(f.DataGridView2, 1), [Is].EqualTo({"A001", "A002"}))
        f.Button22.PerformClick()
        Assert.That(f.DataGridView2.CurrentCell.RowIndex, [Is].EqualTo(0))
        f.TextBox5.Text = "10"
        ' Button9 applies TextBox5's 10 to both rows, appended to A001's 5 as 5+10 and set alone
        ' on A002; 10 × 0,95 × 0,9 × 2 = 17,10, so A002 makes up the remaining 4,50.
        f.Button9.PerformClick()
        Assert.That(Codici(f.DataGridView2, 6), [Is].EqualTo({"5+10", "10"}))
        Assert.That(f.Label41.Text, [Is].EqualTo("21,60"))
    End Sub

    <Test>
    Public Sub LArticoloGiaNelCarrelloRiprendeLaSuaRiga()
        Dim f = Ordine()
        Aggiungi(f, "A001", "4", "8")
        Vai(f, "A003")
        ' Button17 returns to A001, already in the cart, and the boxes refill with that row's
        ' quantity and discount.
        f.Button17.PerformClick()
        Assert.That({f.TextBox1.Text, f.TextBox2.Text}, [Is].EqualTo({"4", "8"}))
    End Sub
    <Test>
    Public Sub SalvareIlCarrelloLoRitrovaAllaRiapertura()
        ' A stale row for the same client, which the save must replace rather than keep.
        Sql("INSERT INTO carrello (cliente, prodotto) VALUES ('C00000001', 'VECCHIO')")
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "5")
        Aggiungi(f, "A003", "10", "")
        ' Button8 saves and closes; imposta stays empty because accisa is off.
        f.Button8.PerformClick()
        Assert.That(f.IsDisposed OrElse Not f.Visible, [Is].True)
        Assert.That(Righe("SELECT prodotto, quantita, sconto, imposta FROM carrello WHERE cliente = 'C00000001' ORDER BY id").Select(Function(r) String.Join("|", r)), [Is].EqualTo({"A001|2|5|", "A003|10||"}))
        Dim g = Ordine()
        Assert.That(Codici(g.DataGridView2, 1), [Is].EqualTo({"A001", "A003"}))
        Assert.That(Codici(g.DataGridView2, 4), [Is].EqualTo({"2", "10"}))
    End Sub

    <Test>
    Public Sub IlCarrelloSvuotatoRestaVuoto()
        Sql("INSERT INTO carrello (cliente, prodotto, descrizione, confezione, quantita, prezzo) VALUES ('C00000001', 'A001', 'ACQUA NATURALE 1L', '6', '2', '10')")
        Dim f = Ordine()
        f.Button7.PerformClick()
        f.DataGridView2.CurrentCell = f.DataGridView2.Rows(0).Cells(0)
        ' Deleting the only row and saving removes the client's rows from the table, and a new
        ' form opens with an empty cart.
        f.Button26.PerformClick()
        f.Button8.PerformClick()
        Assert.That(Valore("SELECT COUNT(*) FROM carrello WHERE cliente = 'C00000001'"), [Is].EqualTo("0"))
        Assert.That(Codici(Ordine().DataGridView2), [Is].Empty)
    End Sub

    <Test>
    Public Sub ConAccisaIlCarrelloSalvaImpostaEContrassegno()
        Sql("UPDATE config SET accisa = 'SI'")
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "")
        f.Button7.PerformClick()
        f.Button7.PerformClick()
        ' With accisa on, the saved row keeps imposta 6 and contrassegno 3, and they reload into
        ' cart columns 9 and 10.
        Assert.That(Righe("SELECT prodotto, imposta, contrassegno FROM carrello").Select(Function(r) String.Join("|", r)), [Is].EqualTo({"A001|6|3"}))
        Dim g = Ordine()
        Assert.That({g.DataGridView2.Rows(0).Cells(9).Value, g.DataGridView2.Rows(0).Cells(10).Value}, [Is].EqualTo({"6", "3"}))
    End Sub

    <Test>
    Public Sub ConfermareLOrdine()
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "5")
        Aggiungi(f, "A003", "10", "")
        f.Button7.PerformClick()
        f.ComboBox1.SelectedIndex = 0
        f.TextBox8.Text = "consegna al mattino"
        ' Messaggi answers Yes to the confirmation question, so the order is written.
        f.Button12.PerformClick()
        Assert.That(Messaggi.Testi, [Is].EqualTo({"Hai scelto di Confermare il carrello e quindi di inviare un nuovo ordine. Vuoi Procedere con l' acquisto?", "Ordine salvato Correttamente"}))
        Dim testata = Righe("SELECT rifdoc, cliente, totale, export, note, pagamento FROM oc_testata").Single()
        ' rifdoc starts with the client code followed by today's date.
        Assert.That(testata(0), Does.StartWith("C00000001" & DateTime.Now.ToString("dd/MM/yyyy")))
        Assert.That(testata.Skip(1), [Is].EqualTo({"C00000001", f.Label46.Text, "NO", "consegna al mattino", "RB"}))
        ' Each cart line becomes an oc_corpo row under the same rifdoc, in cart order.
        Assert.That(Righe("SELECT rifdoc, prodotto, quantita, prezzo, SCONTO FROM oc_corpo ORDER BY ID").Select(Function(r) String.Join("|", r)), [Is].EqualTo({testata(0) & "|A001|2|10|5", testata(0) & "|A003|10|2|"}))
        Assert.That(Valore("SELECT COUNT(*) FROM carrello"), [Is].EqualTo("0"))
        Assert.That(f.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ConAccisaLOrdineHaLeRigheIMPEContr()
        Sql("UPDATE config SET accisa = 'SI'")
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "")
        f.Button7.PerformClick()
        f.Button12.PerformClick()
        ' With accisa on, the order gets two extra lines of quantity 1: IMP carrying the 12 of
        ' imposta and CONTR the 6 of contrassegno.
        Assert.That(Righe("SELECT prodotto, quantita, prezzo FROM oc_corpo ORDER BY ID").Select(Function(r) String.Join("|", r)), [Is].EqualTo({"A001|2|10", "IMP|1|12", "CONTR|1|6"}))
    End Sub

    <Test>
    Public Sub SenzaArchivioIlCarrelloDiceCheNonSalvaNeCarica()
        Dim f = Ordine()
        Aggiungi(f, "A001", "2", "")
        ' Pointing nome_db at a missing database makes both the save and the load handlers report
        ' an error naming it.
        Sql("UPDATE config SET nome_db = 'NESSUNO'")
        Chiama(f, "Button27_Click")
        Chiama(f, "Button10_Click")
        Assert.That(Messaggi.Testi.Where(Function(t) t.ToLower().Contains("nessuno")).Count(), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub IlListinoDelClienteEDelContattoNonLascianoConnessioniAperte()
        Dim f = Ordine()
        ' Counted after the form opens, so only the two list reloads are measured.
        Dim aperte = ConnessioniDiPartenza()
        Chiama(f, "Button36_Click")
        ' A contact code in Label34 switches to the contact's list, which shows 2 in Label88.
        f.Label34.Text = "CON7"
        Chiama(f, "Button36_Click")
        Assert.That(f.Label88.Text, [Is].EqualTo("2"))
        Assert.That(Attendi(Function() Connessioni() <= aperte), [Is].True)
    End Sub

    <Test>
    Public Sub IlCarrelloVuotoNonSiConferma()
        Dim f = Ordine()
        f.Button7.PerformClick()
        ' Confirming an empty cart warns, writes no order and keeps the form open.
        f.Button12.PerformClick()
        Assert.That(Messaggi.Testi.Last(), [Is].EqualTo("ATTENZIONE CARRELLO VUOTO"))
        Assert.That(Valore("SELECT COUNT(*) FROM oc_testata"), [Is].EqualTo("0"))
        Assert.That(f.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub LaFotoIngranditaEIPannelli()
        Sql("UPDATE config SET vis_esis = 'SI'")
        Dim f = Ordine()
        f.PictureBox1.BackgroundImage = Foto("A001")
        f.Button34.PerformClick()
        ' Button34 opens a photo form sharing the same image object, and a double click on the
        ' picture opens a second one.
        Assert.That(Application.OpenForms.OfType(Of SELL.foto)().Single().PictureBox1.BackgroundImage, [Is].SameAs(f.PictureBox1.BackgroundImage))
        Chiama(f, "PictureBox1_DoubleClick")
        Assert.That(Application.OpenForms.OfType(Of SELL.foto)().Count(), [Is].EqualTo(2))
        Dim visibile = f.PictureBox1.Visible
        f.Button35.PerformClick()
        ' Button35 toggles the picture's visibility.
        Assert.That(f.PictureBox1.Visible, [Is].Not.EqualTo(visibile))
        f.Button18.PerformClick()
        Assert.That(f.GroupBox11.Visible, [Is].True)
        f.Button20.PerformClick()
        Assert.That({f.GroupBox5.Visible, f.Panel20.Visible}, [Is].EqualTo({True, False}))
        f.Button21.PerformClick()
        Assert.That(f.Panel15.Visible, [Is].True)
    End Sub
    <Test>
    Public Sub LaTastieraSiRiapre()
        Dim f = Ordine()
        ' Kills any running keyboard first, so Button61 must start a new one.
        For Each tastiera In Process.GetProcessesByName("xvkbd")
            tastiera.Kill()
            tastiera.WaitForExit()
        Next
        f.Button61.PerformClick()
        Assert.That(Attendi(Function() Process.GetProcessesByName("xvkbd").Length > 0), [Is].True)
    End Sub
End Class
