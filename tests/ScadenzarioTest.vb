''' <summary>
''' Checks the due-dates form for one client. The client's code and name are set on labels before
''' Show, so the load reads only that client's rows of imp_scad_d. The seeded rows mix open and
''' settled installments with another client's row. By default the grid shows one line per document
''' with its residual, and Button1 switches to every installment.
''' </summary>
Public Class ScadenzarioTest
    Inherits Prova

    Private Function Scadenze() As SELL.scadenzario
        ' FT 11 has two rows, 80,00 and -80,00, that cancel out, and the C00000002 row does not
        ' appear in either view.
        Sql("INSERT INTO imp_scad_d (CKY_CNT, DTT_SCAD, CDS_PAR, DTT_MOVC, IST_SCAD, IST_STATO_PAG, DTT_PAG, NMP_SCAD) VALUES " &
            "('C00000001', '2026-02-28', 'FT 10', '2026-01-10', 'R', 'A', NULL, 100.00), " &
            "('C00000001', '2026-03-31', 'FT 10', '2026-01-10', 'R', 'A', NULL, 50.25), " &
            "('C00000001', '2026-02-15', 'FT 11', '2026-01-20', 'B', 'P', '2026-02-16', 80.00), " &
            "('C00000001', '2026-02-16', 'FT 11', '2026-01-20', 'B', 'P', '2026-02-16', -80.00), " &
            "('C00000002', '2026-02-15', 'FT 99', '2026-01-20', 'C', 'A', NULL, 30.00)")
        Dim f As New SELL.scadenzario
        f.Label24.Text = "C00000001"
        f.Label22.Text = "BAR ROSSI"
        f.Show()
        Return f
    End Function

    Private Function Griglia(ByVal f As SELL.scadenzario) As List(Of String)
        ' Joins every cell of each real row, skipping the new-row placeholder, so a whole row
        ' compares as one string.
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToList()
    End Function

    <Test>
    Public Sub LePartiteAperteConIlResiduo()
        Sql("INSERT INTO imp_scad_d (CKY_CNT, DTT_SCAD, CDS_PAR, DTT_MOVC, IST_SCAD, IST_STATO_PAG, DTT_PAG, NMP_SCAD) VALUES ('C00000001', '2026-04-30', 'FT 12', '2026-02-01', 'M', 'P', '2026-03-01', 40.00)")
        Dim f = Scadenze()
        ' FT 10's installments sum to 100,00 + 50,25 = 150,25 under the earlier due date, FT 11
        ' nets to zero and is left out, and Label46 is 150,25 + 40,00 = 190,25; dates show as
        ' dd-MM-yyyy with -- for no payment.
        Assert.That(Griglia(f), [Is].EqualTo({"FT 10|10-01-2026|Ri.ba.|A|28-02-2026|--|150,25", "FT 12|01-02-2026|Rimessa diretta|P|30-04-2026|01-03-2026|40,00"}))
        Assert.That(f.Label46.Text, [Is].EqualTo("190,25"))
        f.Button1.PerformClick()
        ' Button5 after Button1 returns to the grouped view.
        f.Button5.PerformClick()
        Assert.That(Griglia(f).Count, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub CompletaMostraOgniRata()
        Dim f = Scadenze()
        f.Button1.PerformClick()
        Assert.That(Griglia(f), [Is].EqualTo({
            "FT 10|10-01-2026|Ri.ba.|A|28-02-2026|--|100,00",
            "FT 10|10-01-2026|Ri.ba.|A|31-03-2026|--|50,25",
            "FT 11|20-01-2026|Bonifico|P|15-02-2026|16-02-2026|80,00",
            "FT 11|20-01-2026|Bonifico|P|16-02-2026|16-02-2026|-80,00"}))
        ' The total is 100,00 + 50,25 + 80,00 - 80,00 = 150,25, since FT 11's two rows cancel.
        Assert.That(f.Label46.Text, [Is].EqualTo("150,25"))
    End Sub
End Class
