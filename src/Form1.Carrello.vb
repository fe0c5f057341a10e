' Keeps the cart grid DataGridView2 and its totals up to date. TOTALI_CARRELLO reads each grid
' row, chains the "+"-separated discounts, adds VAT and, when the Label99 flag is "SI", the
' per-quantity charges from cells 9 and 10, then writes the results to labels and TextBox4. Grid
' edits, deletions, the load from the "carrello" table, the bulk discount and the row-delete
' button all end by calling it. RowEnter stores the current row index in ts_PosCarrello, and
' Button26 reads it back to pick the row to delete.
Imports System.Data.Odbc
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the index of the last row entered, as text; Button26_Click converts it back to a row
    ''' number.
    ''' </summary>
    Friend WithEvents ts_PosCarrello As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' Shipping cost typed by the user; empty counts as zero, and its VAT is added at a fixed 22%.
    ''' </summary>
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
#End Region

    Public Sub TOTALI_CARRELLO()

        Try
            Dim TOTALE_IVA As Decimal
            Dim accisa As String = Label99.Text
            Dim colli As String = Label98.Text
            Dim omaggi As String = Label100.Text
            Dim SPESE_SPEDIZIONE_TEXT As Decimal
            If TextBox9.Text = "" Then SPESE_SPEDIZIONE_TEXT = "0,00" Else SPESE_SPEDIZIONE_TEXT = TextBox9.Text
            SPESE_SPEDIZIONE_TEXT = Replace(SPESE_SPEDIZIONE_TEXT, ".", ",")
            ' The loop stops at i - 1, so the grid's last row is never read; with an empty grid i
            ' is -1, no rows are read and only shipping is totalled.
            Dim i As Integer = DataGridView2.Rows.Count - 1
            Dim TOTALE_IMPOSTA As Decimal = Nothing
            Dim TOTALE_CONTRASSEGNO As Decimal = Nothing
            Dim TOTALE_RIGA As Decimal = Nothing
            For p = 0 To i - 1
                Dim TOTALE As Decimal
                Dim q As Integer
                Dim unita_mis As Decimal = DataGridView2.Rows(p).Cells(3).Value
                Dim qta_inc As Decimal = Val(DataGridView2.Rows(p).Cells(12).Value)
                Dim qta As Decimal = DataGridView2.Rows(p).Cells(4).Value
                Dim qta_text As Decimal = DataGridView2.Rows(p).Cells(4).Value
                If colli = "SI" Then
                    ' With colli "SI", qta becomes pieces: 2 packs with cell 3 at 6 give 12, and a
                    ' 0 or empty cell 3 counts as 1.
                    If unita_mis = 0 Then unita_mis = 1
                    qta = qta * unita_mis
                End If
                ' Rounds qta to three decimals by going through a string and back to Decimal.
                qta = qta.ToString("0.000")
                Dim prezzo As Decimal = Val(DataGridView2.Rows(p).Cells(5).Value)
                Dim sconto1 As String = DataGridView2.Rows(p).Cells(6).Value
                Dim iva As Object = DataGridView2.Rows(p).Cells(7).Value
                Dim imposta As String = DataGridView2.Rows(p).Cells(9).Value
                Dim contrassegno As String = DataGridView2.Rows(p).Cells(10).Value
                Dim lenmas As Integer = Len(sconto1)
                ' Turns decimal commas into dots so Val reads "10,5" as 10.5 instead of stopping
                ' at the comma.
                sconto1 = Replace(sconto1, ",", ".")
                ' Slots 1 to 9 take the discount segments and slot 0 stays empty; a tenth segment
                ' goes past the array, and the outer handler reports the error.
                Dim sconti(9) As String
                sconti(0) = ""
                sconti(1) = ""
                sconti(2) = ""
                sconti(3) = ""
                sconti(4) = ""
                sconti(5) = ""
                sconti(6) = ""
                sconti(7) = ""
                sconti(8) = ""
                sconti(9) = ""
                Dim s As Integer = 1
                ' Splits on "+": "10+5" puts "10" in slot 1 and "5" in slot 2, and the other slots
                ' stay empty, so Val gives 0 and they discount nothing.
                For q = 1 To lenmas
                    If Mid(sconto1, q, 1) <> "+" Then
                        sconti(s) = sconti(s) + Mid(sconto1, q, 1)
                    ElseIf Mid(sconto1, q, 1) = "+" Then
                        s = s + 1
                    End If
                Next q
                ' When accisa is "SI", cells 9 and 10 are charged per quantity. omaggi and colli
                ' choose whether the quantity includes cell 3 and the extra from cells 11 and 12.
                If accisa = "SI" Then
                    Try
                        Dim inc As Decimal
                        ' An empty cell 11 leaves inc at 0. A conversion error in this block is
                        ' swallowed, so this row adds nothing further to the two totals.
                        If DataGridView2.Rows(p).Cells(11).Value <> "" Then inc = Val(DataGridView2.Rows(p).Cells(11).Value) Else inc = Nothing
                        If omaggi = "NO" Then TOTALE_IMPOSTA += imposta * qta
                        If omaggi = "NO" Then TOTALE_CONTRASSEGNO += contrassegno * qta
                        ' Example with colli "SI": qta_text 2, unita_mis 6, inc 1, qta_inc 3,
                        ' imposta 0.1 gives 0.1 * (12 + 3) = 1.5.
                        If omaggi = "SI" AndAlso colli = "SI" Then TOTALE_IMPOSTA += imposta * ((qta_text * unita_mis) + (inc * qta_inc))
                        If omaggi = "SI" AndAlso colli = "SI" Then TOTALE_CONTRASSEGNO += contrassegno * ((qta_text * unita_mis) + (inc * qta_inc))
                        ' Example with colli "NO": qta_text 10, inc 2, imposta 0.5 gives 0.5 * 12
                        ' = 6.
                        If omaggi = "SI" AndAlso colli = "NO" Then TOTALE_IMPOSTA += imposta * (qta_text + inc)
                        If omaggi = "SI" AndAlso colli = "NO" Then TOTALE_CONTRASSEGNO += contrassegno * (qta_text + inc)
                    Catch
                    End Try
                End If
                ' Discounts compound, not add: 100 with "10+5" becomes 90, then 85.50.
                TOTALE = qta * prezzo
                TOTALE = TOTALE - (TOTALE * Val(sconti(1)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(2)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(3)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(4)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(5)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(6)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(7)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(8)) / 100)
                TOTALE = TOTALE - (TOTALE * Val(sconti(9)) / 100)
                ' Label112 holds one more percentage taken off every line after its own discounts;
                ' "0" skips it.
                If Label112.Text <> "0" Then TOTALE = TOTALE - (TOTALE * Val(Label112.Text) / 100)
                ' Cell 7 is a percentage of the discounted line. For example, 85.50 at 22 adds
                ' 18.81 to TOTALE_IVA.
                TOTALE_IVA += TOTALE * Val(iva) / 100
                If accisa = "SI" Then
                    Try
                        Dim qta_omaggi As Decimal
                        ' Unlike the first block, cell 11 is converted directly, not through Val,
                        ' so text that is not a number throws; the Catch then drops the rest of
                        ' this row's VAT on the charges.
                        If DataGridView2.Rows(p).Cells(11).Value <> "" Then qta_omaggi = DataGridView2.Rows(p).Cells(11).Value Else qta_omaggi = Nothing
                        ' VAT is also charged on the per-quantity amounts, at the line's own rate
                        ' from cell 7.
                        If omaggi = "NO" Then TOTALE_IVA += qta * imposta * Val(iva) / 100
                        If omaggi = "NO" Then TOTALE_IVA += qta * contrassegno * Val(iva) / 100
                        If omaggi = "SI" AndAlso colli = "NO" Then TOTALE_IVA += imposta * (qta_text + qta_omaggi) * Val(iva) / 100
                        If omaggi = "SI" AndAlso colli = "NO" Then TOTALE_IVA += contrassegno * (qta_text + qta_omaggi) * Val(iva) / 100
                        If omaggi = "SI" AndAlso colli = "SI" Then TOTALE_IVA += imposta * (qta_text + qta_omaggi) * unita_mis * Val(iva) / 100
                        If omaggi = "SI" AndAlso colli = "SI" Then TOTALE_IVA += contrassegno * (qta_text + qta_omaggi) * unita_mis * Val(iva) / 100
                    Catch
                    End Try
                End If
                ' Each line enters the net total already rounded to two decimals.
                TOTALE_RIGA = TOTALE_RIGA + TOTALE.ToString("0.00")
            Next
            ' Shipping is added to the net total, and on the next lines its VAT goes to
            ' TOTALE_IVA: 10.00 shipping adds 2.20.
            TOTALE_RIGA = TOTALE_RIGA + SPESE_SPEDIZIONE_TEXT.ToString("0.00")
            Dim iva_spese_italiane_sped As Double = SPESE_SPEDIZIONE_TEXT * 0.22
            TOTALE_IVA = TOTALE_IVA + iva_spese_italiane_sped
            Dim TOTALECOMPLESSIVO As Decimal = TOTALE_RIGA + TOTALE_IVA
            If accisa = "SI" Then
                ' When accisa is "SI", imposta and contrassegno are also added to the grand total.
                TOTALECOMPLESSIVO = TOTALE_RIGA + TOTALE_IVA + TOTALE_CONTRASSEGNO + TOTALE_IMPOSTA
            End If
            ' All three totals are rounded to two decimals before being shown.
            TOTALECOMPLESSIVO = TOTALECOMPLESSIVO.ToString("0.00")
            TOTALE_IVA = TOTALE_IVA.ToString("0.00")
            TOTALE_RIGA = TOTALE_RIGA.ToString("0.00")
            Label41.TextAlign = ContentAlignment.MiddleLeft
            Label36.TextAlign = ContentAlignment.MiddleLeft
            Label46.TextAlign = ContentAlignment.MiddleLeft
            Label41.Text = TOTALE_RIGA
            Label36.Text = TOTALE_IVA
            Label46.Text = TOTALECOMPLESSIVO
            ' TextBox4 shows the net total; with accisa "SI" the two charge totals are added to
            ' it. The Try leaves TextBox4 as it was if the sum fails.
            If accisa = "NO" Then TextBox4.Text = TOTALE_RIGA
            If accisa = "SI" Then
                Try
                    TextBox4.Text = TOTALE_RIGA + TOTALE_CONTRASSEGNO.ToString("0.00") + TOTALE_IMPOSTA.ToString("0.00")
                Catch
                End Try
            End If
            Label79.Text = TOTALE_IMPOSTA
            Label82.Text = TOTALE_CONTRASSEGNO
        Catch ex As Exception
            ' Any error in the calculation shows its message, and the labels keep the values from
            ' the last successful run.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView2_CancelRowEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.QuestionEventArgs) Handles DataGridView2.CancelRowEdit
        ' Recomputes the totals whenever a row edit is cancelled, so they follow what the grid
        ' shows.
        TOTALI_CARRELLO()
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub


    Private Sub DataGridView2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Every committed cell change recomputes the whole cart, not just the changed row.
        TOTALI_CARRELLO()

    End Sub

    Private Sub DataGridView2_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles DataGridView2.CellValueNeeded


    End Sub

    Private Sub DataGridView2_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles DataGridView2.ControlRemoved
        TOTALI_CARRELLO()
    End Sub

    Private Sub DataGridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown
        ' Escape in the grid runs Button7's click handler.
        If e.KeyCode = Keys.Escape Then Button7_Click(sender, e)

    End Sub

    Private Sub DataGridView2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.RowEnter
        Dim l As Integer = e.RowIndex
        ' Stores the row index as text; Button26 relies on it to know which row to remove.
        Me.ts_PosCarrello.Text = l
    End Sub

    Private Sub DataGridView2_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView2.UserDeletedRow
        TOTALI_CARRELLO()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try

            Dim riga As String = Me.ts_PosCarrello.Text

            ' The stored text is converted to a row number; an invalid or stale index throws and
            ' leads to the generic message.
            DataGridView2.Rows.RemoveAt(riga)
            TOTALI_CARRELLO()

        Catch
            MsgBox("eccezione non Gestita")
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            Dim i As Integer = DataGridView2.Rows.Count - 1
            ' Skips the grid's last row, in the same way as the totals loop.
            For a = 0 To i - 1

                ' An empty cell takes the new discount as it is; otherwise it is chained with "+":
                ' "10" and then 5 gives "10+5", which TOTALI_CARRELLO compounds.
                If DataGridView2.Rows(a).Cells(6).Value = "" Then
                    DataGridView2.Rows(a).Cells(6).Value = TextBox5.Text
                Else
                    DataGridView2.Rows(a).Cells(6).Value = DataGridView2.Rows(a).Cells(6).Value + "+" + TextBox5.Text
                End If
            Next
            ' Clearing the box stops a second Enter press from adding the same discount twice.
            TextBox5.Text = ""
            TOTALI_CARRELLO()
        Catch

        End Try

    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        ' Enter in the discount box applies it to the rows, like the button.
        If e.KeyCode = Keys.Return Then Button9_Click(sender, e)

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim CurrentRow As Integer = DataGridView2.CurrentCell.RowIndex
        ' On the first row there is nothing above, so the selection stays put.
        If CurrentRow < 1 Then Exit Sub
        DataGridView2.CurrentCell = DataGridView2.Rows(CurrentRow - 1).Cells(0)
        DataGridView2.FirstDisplayedScrollingRowIndex = CurrentRow - 1
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim CurrentRow As Integer = DataGridView2.CurrentCell.RowIndex
        Dim Rows As Integer = DataGridView2.Rows.Count - 1
        ' Moving down stops once the last row index is reached.
        If CurrentRow >= DataGridView2.Rows.Count - 1 Then Exit Sub
        DataGridView2.CurrentCell = DataGridView2.Rows(CurrentRow + 1).Cells(0)
        DataGridView2.FirstDisplayedScrollingRowIndex = CurrentRow + 1
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Label3.Text = ""
        Label2.Text = ""
        Label13.Text = ""
        Label24.Text = ""
        Label9.Text = ""
        Label48.Text = ""
        TextBox1.Text = "0,00"
        Label7.Text = "0.00"
        Label8.Text = "€ 0,00"
        Label51.Text = "€ 0,00"
        Try
            ' Grid rows are cleared before the reload so rows are not duplicated.
            DataGridView2.Rows.Clear()

            Dim nomet As String = "carrello"

            Dim server_macchina_searc As String = Configurazione.CONFIG("10")

            Dim db_macchina_searc As String = Configurazione.CONFIG("11")

            Dim utente As String = Configurazione.CONFIG("13")
            Dim DB_PASS As String = Configurazione.CONFIG("14")
            Dim sql_final4 As String
            Dim conn As OdbcConnection
            conn = New OdbcConnection
            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server_macchina_searc & ";Database=" & db_macchina_searc & ";User=" & utente & ";Password=" & DB_PASS & ";Option=3;"
            Dim nomeclinre As String = Label34.Text
            ' The "?" is an ODBC positional placeholder; the client name from Label34 is bound by
            ' position, and the name "@cliente" is not used.
            sql_final4 = "SELECT * FROM " & nomet & " where cliente=?"
            conn.Open()
            Dim comm As OdbcCommand
            comm = New OdbcCommand(sql_final4, conn)
            comm.Parameters.AddWithValue("@cliente", nomeclinre)
            Dim reader As OdbcDataReader
            reader = comm.ExecuteReader
            While reader.Read
                Dim cliente As String = reader.GetString(1)
                Dim prodotto As String = reader.GetString(2)
                Dim descrizione As String = reader.GetString(3)
                Dim confezione As String = reader.GetString(4)
                Dim quantita As String = reader.GetString(5)
                Dim prezzo As String = reader.GetString(6)
                Dim sconto As String = ""
                Dim iva As String = ""
                ' If reading column 7 or 8 fails, what was already read stays and the rest remains
                ' "": sconto can be filled while iva stays empty.
                Try
                    sconto = reader.GetString(7)
                    iva = reader.GetString(8)
                Catch
                End Try
                Dim imposta As String = ""
                Dim contrassegno As String = ""
                ' Columns 9 and 10 of the result are not read; per-quantity charges come from
                ' columns 11 and 12, and the gift columns from 13 and 14.
                Try
                    imposta = reader.GetString(11)
                    contrassegno = reader.GetString(12)
                Catch
                End Try
                Dim omaggi As String = ""
                Dim conf_omaggi As String = ""
                Try
                    omaggi = reader.GetString(13)
                    conf_omaggi = reader.GetString(14)
                Catch
                End Try

                ' The order of these values must match the grid's column order. The "" fills the
                ' column between iva and imposta.
                Me.DataGridView2.Rows.Add(cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva, "", imposta, contrassegno, omaggi, conf_omaggi)

            End While
            conn.Close()
            ' Totals are recomputed once after the whole load, then the handlers of Button13 and
            ' Button15 run.
            TOTALI_CARRELLO()
            Button13_Click(sender, e)
            Button15_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Label29.Text = "Filtro:"
        Label31.Text = "0"
        Label4.Text = "0"
        Label32.Text = "0"
        ' Resets the filter caption and three counters to "0", then runs Button1's click handler.
        Button1_Click(sender, e)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Button27's click handler runs first, then the form closes.
        Button27_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        ' Starts the external program from a path relative to the working directory, without
        ' taking focus and without waiting for it to exit.
        Shell("utility\tastiera\tastiera.exe", AppWinStyle.NormalNoFocus, False, -1)
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub


End Class
