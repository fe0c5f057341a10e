''' <summary>
''' Drives the agent's screens through the loader form: each test opens it for the agent "Mario
''' Rossi", takes the clienti list it hosts as an MDI child, selects a row and clicks, then checks
''' the opened form against the rows that Banco.Prepara and the test itself insert. The last test
''' instead runs the loader in a separate process, because ending the program would also end the
''' test run.
''' </summary>
Public Class ClientiTest
    Inherits Prova

    ''' <summary>
    ''' AGENTE is set before Show, and the first test expects clienti's Label7 to carry the same
    ''' name.
    ''' </summary>
    Private Function Loader() As SELL.loader
        Dim sell As New SELL.loader
        sell.AGENTE.Text = "Mario Rossi"
        sell.Show()
        Return sell
    End Function

    Private Function Clienti(ByVal sell As SELL.loader) As SELL.clienti
        ' Last picks one list when several clienti windows are open, as after the menu click in
        ' the second test.
        Return sell.MdiChildren.OfType(Of SELL.clienti)().Last()
    End Function

    ''' <summary>
    ''' Button1 and Button2 read CurrentRow, so setting CurrentCell is the selection. An unknown
    ''' code leaves the current row as it was.
    ''' </summary>
    Private Sub Scegli(ByVal elenco As SELL.clienti, ByVal codice As String)
        For Each riga As DataGridViewRow In elenco.DataGridView1.Rows
            If CStr(riga.Cells(0).Value) = codice Then elenco.DataGridView1.CurrentCell = riga.Cells(0)
        Next
    End Sub

    <Test>
    Public Sub IlLoaderApreRaccoltaOrdiniConIClientiEIContatti()
        Dim elenco = Clienti(Loader())
        Assert.That(elenco.Label7.Text, [Is].EqualTo("Mario Rossi"))
        Dim righe = elenco.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value).ToList()
        ' imp_pico customers come first, then each contatti row as "CON" plus its id, so contact 7
        ' shows as CON7.
        Assert.That(righe, [Is].EqualTo({"C00000001 BAR ROSSI", "CON7 NEGOZIO VERDI"}))
    End Sub

    <Test>
    Public Sub IMenuApronoClientiInviaOrdiniERiceviAggiornamento()
        Dim sell = Loader()
        sell.VenditaAlBancoToolStripMenuItem.PerformClick()
        ' Two lists, because the loader already opened one when it was shown.
        Assert.That(sell.MdiChildren.OfType(Of SELL.clienti)().Count(), [Is].EqualTo(2))
        sell.ToolStripMenuItem3.PerformClick()
        Dim invio = sell.MdiChildren.OfType(Of SELL.Form4)().Single()
        Assert.That(invio.Button12.Visible, [Is].True)
        Assert.That(invio.Label23.Text, [Is].EqualTo("Tutti:"))
        Assert.That(invio.Label7.Text, [Is].EqualTo("Mario Rossi"))
        sell.ToolStripMenuItem2.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of SELL.sync)().Count(), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub IlClienteSceltoApreIlSuoOrdine()
        Sql("INSERT INTO carrello (cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva) VALUES ('C00000001', 'A003', 'SPAGHETTI 500G', '24', '4', '2', '', '4')")
        Dim sell = Loader()
        Dim elenco = Clienti(sell)
        Scegli(elenco, "C00000001")
        elenco.Button1.PerformClick()
        Dim ordine = sell.MdiChildren.OfType(Of SELL.Form1)().Single()
        Assert.That(ordine.Label34.Text, [Is].EqualTo("C00000001"))
        ' "1" is the NGB_LIS of C00000001 in imp_pico. The cart row inserted above must reappear
        ' as A003 in DataGridView2.
        Assert.That(ordine.Label88.Text, [Is].EqualTo("1"))
        Assert.That(ordine.DataGridView1.Rows(0).Cells(0).Value, [Is].EqualTo("A001"))
        Assert.That(ordine.DataGridView2.Rows(0).Cells(1).Value, [Is].EqualTo("A003"))
    End Sub

    <Test>
    Public Sub IlContattoSceltoPrendeIlSuoListino()
        Dim sell = Loader()
        Dim elenco = Clienti(sell)
        Scegli(elenco, "CON7")
        elenco.Button1.PerformClick()
        Dim ordine = sell.MdiChildren.OfType(Of SELL.Form1)().Single()
        ' Contact 7 has listino '2', so A001's price column shows 12, its NPZ_LIS in list 2,
        ' instead of 10 from list 1.
        Assert.That(ordine.Label88.Text, [Is].EqualTo("2"))
        Assert.That(ordine.DataGridView1.Rows(0).Cells(7).Value, [Is].EqualTo("12"))
    End Sub

    <Test>
    Public Sub IlClienteSceltoApreLeSueScadenze()
        Sql("INSERT INTO imp_scad_d (CKY_CNT, DTT_SCAD, CDS_PAR, DTT_MOVC, IST_SCAD, IST_STATO_PAG, NMP_SCAD) VALUES ('C00000001', '2026-03-31', 'FT 12', '2026-01-15', 'R', 'A', 120.50)")
        Dim sell = Loader()
        Dim elenco = Clienti(sell)
        Scegli(elenco, "C00000001")
        elenco.Button2.PerformClick()
        Dim scadenze = sell.MdiChildren.OfType(Of SELL.scadenzario)().Single()
        Assert.That(scadenze.Label24.Text, [Is].EqualTo("C00000001"))
        Assert.That(scadenze.Label22.Text, [Is].EqualTo("BAR ROSSI"))
        Assert.That(scadenze.DataGridView1.Rows(0).Cells(0).Value, [Is].EqualTo("FT 12"))
        ' The amount 120.50 is expected with a comma decimal separator.
        Assert.That(scadenze.Label46.Text, [Is].EqualTo("120,50"))
    End Sub
    <Test>
    Public Sub FineLavoroChiudeIlProgramma()
        ' End stops the process that runs it, so the loader runs in a process of its own, started by
        ' Mono's C# shell, with SELL.exe.config as its settings file; it leaves with 3 only if Fine
        ' Lavoro did not end it.
        Dim prova = IO.Path.GetTempFileName()
        ' The script points the child's settings at SELL.exe.config through a non-public
        ' AppDomainSetup property, then clicks the non-public UtilityToolStripMenuItem1. It
        ' reaches Exit(3) only if that click returns.
        IO.File.WriteAllText(prova, "((System.AppDomainSetup) typeof(System.AppDomain).GetProperty(""SetupInformationNoCopy"", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(System.AppDomain.CurrentDomain, null)).ConfigurationFile = System.IO.Path.GetFullPath(""SELL.exe.config""); " &
            "var l = new SELL.loader(); l.Show(); " &
            "((System.Windows.Forms.ToolStripMenuItem) l.GetType().GetProperty(""UtilityToolStripMenuItem1"", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(l, null)).PerformClick(); " &
            "System.Environment.Exit(3);")
        Using programma = Process.Start(New ProcessStartInfo("csharp", "-r:System.Windows.Forms -r:SELL.exe " & prova) With {.UseShellExecute = False})
            ' Sixty seconds allow for the C# shell's start-up before the exit code is read.
            Assert.That(programma.WaitForExit(60000), [Is].True)
            Assert.That(programma.ExitCode, [Is].EqualTo(0))
        End Using
        IO.File.Delete(prova)
    End Sub
End Class
