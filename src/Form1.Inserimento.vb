' Drives order entry for a customer: the product grid DataGridView1 is stepped through one row at
' a time, and the selected row's values are copied into labels and text boxes. Button3_Click turns
' the typed quantity, discount and free goods into a line of the cart grid DataGridView2.
' Button16_Click and Button17_Click move forward and back, but they first commit any pending
' quantity through Button3_Click and stop if that quantity was refused. Enter and the arrow keys
' in the discount box call them, and F12 saves. Shared state lives in the controls: Label3 holds
' the product code, Label34 the customer, and Label29 decides whether the note fields are copied
' on each move.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label


    ''' <summary>
    ''' Toggles the note panel. Opening it clears TextBox3 and sets Label4 to "0", which a later
    ''' Button16 or Button17 move overwrites with the row index. Closing it returns focus to the
    ''' quantity box TextBox1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Panel1.Visible = False Then
            Panel1.Visible = True
            Panel1.Location = New Point(109, 130)
            TextBox3.Text = ""
            TextBox3.Focus()
            Label4.Text = "0"
        Else
            Panel1.Visible = False
            TextBox1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Confirms the note by putting the text in Label31 and setting Label29 to "Testo:". That
    ''' marker makes later moves skip copying Label29, Label31 and Label4 into Label53–Label55.
    ''' Button1's click handler runs before focus returns to the quantity box.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Label31.Text = TextBox3.Text
        Label29.Text = "Testo:"
        Panel1.Visible = False
        Button1_Click(sender, e)
        TextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Enter confirms the note through Button6_Click, and any exception from that path is
    ''' discarded.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Button6_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus


    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged


    End Sub


    ''' <summary>
    ''' Enter and Right go to the next product and Left to the previous one, and each move first
    ''' saves any pending quantity. F12 saves without moving. Exceptions from these handlers are
    ''' discarded here.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                Button16_Click(sender, e)
            End If
            If e.KeyCode = Keys.Right Then
                Button16_Click(sender, e)
            End If
            If e.KeyCode = Keys.Left Then
                Button17_Click(sender, e)
            End If
            If e.KeyCode = Keys.F12 Then
                Button3_Click(sender, e)
                TextBox1.Focus()
            End If
        Catch
        End Try


    End Sub


    ''' <summary>
    ''' Totals are recalculated on every edit of the discount box, and any error TOTALI raises is
    ''' discarded so typing continues.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Try

            TOTALI()


        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Saves the selected product as a new cart line or updates its existing line, then clears the
    ''' quantity and discount boxes and recomputes the cart totals. Only the quantity-limit refusal
    ''' jumps to Fine, which skips the clearing and leaves TextBox1 filled. Button16 and Button17
    ''' read that filled box as a refusal. Every other path ends at Pulisci, whether or not a line
    ''' was saved.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim accisa, qtacarr, prodotto, CANVASS, blocca_art As String
        Dim contrassegno, scatcat, imposta, av As String
        Dim conf_omaggi As String

        ' Key 25 is compared with "SI" and "NO" exactly, so any other value adds no new line,
        ' though the fields are still cleared. Key 29 set to "SI" turns on the quantity limit.
        accisa = Configurazione.CONFIG("25")
        blocca_art = Configurazione.CONFIG("29")

        contrassegno = Label18.Text
        imposta = Label15.Text

        If blocca_art = "SI" Then
            ' Val reads only a leading number, so with Label30 at "10", a quantity of "12" is
            ' refused here and kept in TextBox1, while "8" passes. An empty box gives Val 0 and
            ' never trips this check.
            If Val(TextBox1.Text) > Val(Label30.Text) Then

                MsgBox("Attenzione Q.tà selezionata superiore alla Disp.Lorda, l'articolo non verrà salvato !!!", MsgBoxStyle.Critical)

                GoTo Fine
            End If
        End If
        If Label3.Text = "" Then MsgBox("Articolo non selezionato...azione non possibile!!!", MsgBoxStyle.Critical) : GoTo Pulisci

        If Label3.Text = "" Then MsgBox("Articolo non selezionato...azione non possibile!!!", MsgBoxStyle.Critical) : GoTo Pulisci

        ' A quantity of exactly "0" with no free goods saves nothing but still clears the fields.
        ' An empty quantity box passes this test and is filtered by the QTA checks below.
        If TextBox1.Text = "0" And TextBox10.Text = "" Then GoTo Pulisci

        Dim cliente As String

        cliente = Label34.Text

        prodotto = Label3.Text
        Dim descrizione As String


        '25 02 2014
        descrizione = Label2.Text
        ' Apostrophes and slashes are stripped from the description, so "AB/12'X" is stored as "AB12X".
        descrizione = Replace(descrizione, "'", "")
        descrizione = Replace(descrizione, "/", "")
        descrizione = Replace(descrizione, "/", "")


        Dim prezzo As String

        prezzo = TextBox6.Text
        Dim confezione As String

        confezione = TextBox17.Text

        conf_omaggi = TextBox16.Text

        Dim QTA As Integer
        ' Val stops at the first character that can't continue a number, so "2,5" gives 2, and any
        ' fractional result is rounded when it is assigned to the Integer.
        QTA = Val(TextBox1.Text)
        Dim sconto As String
        sconto = TextBox2.Text

        Dim iva As String
        iva = Label48.Text

        Dim omaggi As String


        omaggi = TextBox10.Text

        Dim numero_righe As Integer
        numero_righe = DataGridView2.Rows.Count

        Dim esciloop As Boolean
        esciloop = False

        Dim rigaloop As Integer
        rigaloop = 0


        Dim i As Integer
        ' A product matches a cart line on both customer (cell 0) and code (cell 1). If several lines
        ' match, the last one is the one updated.
        For i = 0 To numero_righe - 1
            If DataGridView2.Rows(i).Cells(1).Value = prodotto And DataGridView2.Rows(i).Cells(0).Value = cliente Then
                esciloop = True
                rigaloop = i

            End If
        Next

        If esciloop = True Then

            ' A matched line gets the quantity, pack, free-goods pack, discount and free goods as
            ' raw box text. Its price, VAT, description, imposta and contrassegno keep the values
            ' they had when it was added. No quantity test runs on this path, so an empty TextBox1
            ' writes an empty string into cell 4.
            DataGridView2.Rows(rigaloop).Cells(4).Value = TextBox1.Text
            DataGridView2.Rows(rigaloop).Cells(3).Value = TextBox17.Text
            DataGridView2.Rows(rigaloop).Cells(12).Value = TextBox16.Text
            DataGridView2.Rows(rigaloop).Cells(6).Value = TextBox2.Text
            DataGridView2.Rows(rigaloop).Cells(11).Value = TextBox10.Text

            GoTo Pulisci

        End If

        ' Column order for a new line: customer, code, cleaned description, pack, qty, price,
        ' discount, VAT, blank, imposta, contrassegno, free goods, free-goods pack. The in-place
        ' update above writes cells 4, 3, 12, 6 and 11, so both must keep this order.
        If QTA > 0 Then


            ' Both accisa branches add identical rows, so key 25 only decides whether a row is
            ' added at all. A negative QTA meets none of the four conditions and is cleared
            ' without being saved.
            If accisa = "NO" Then DataGridView2.Rows.Add(cliente, prodotto, descrizione, confezione, QTA, prezzo, sconto, iva, " ", imposta, contrassegno, omaggi, conf_omaggi)
        End If
        If QTA > 0 Then

            If accisa = "SI" Then DataGridView2.Rows.Add(cliente, prodotto, descrizione, confezione, QTA, prezzo, sconto, iva, " ", imposta, contrassegno, omaggi, conf_omaggi)

        End If
        ' A zero quantity is still saved when the free goods read as a number above 0. A value
        ' starting with a letter gives Val 0 and is not saved.
        If QTA = 0 And Val(omaggi) > 0 Then

            If accisa = "NO" Then DataGridView2.Rows.Add(cliente, prodotto, descrizione, confezione, QTA, prezzo, sconto, iva, " ", imposta, contrassegno, omaggi, conf_omaggi)
        End If
        If QTA = 0 And Val(omaggi) > 0 Then

            If accisa = "SI" Then DataGridView2.Rows.Add(cliente, prodotto, descrizione, confezione, QTA, prezzo, sconto, iva, " ", imposta, contrassegno, omaggi, conf_omaggi)

        End If


' TextBox10 is not cleared here; Button16 and Button17 clear it themselves once a save leaves
' TextBox1 empty.
Pulisci:
        TextBox1.Text = ""
        TextBox2.Text = ""
        Label8.Text = ""
        TOTALI_CARRELLO()
Fine:
        TextBox1.Focus()


    End Sub


    ''' <summary>
    ''' Toggles the cart panel. Opening it runs Button13's handler and focuses the grid, while
    ''' closing it runs Button27's handler before hiding the panel. Cart totals are recomputed
    ''' before the toggle and again inside either branch.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TOTALI_CARRELLO()
        If Panel3.Visible = False Then
            Panel3.Visible = True
            Panel3.Location = New Point(100, 10)
            Button13_Click_1(sender, e)
            DataGridView2.Focus()
            TOTALI_CARRELLO()
        Else
            Button27_Click(sender, e)
            Panel3.Visible = False

            TextBox1.Focus()
            TOTALI_CARRELLO()
        End If

    End Sub


    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Moves to the previous product row. Any pending quantity or free goods are committed to the
    ''' cart first, before the fields are cleared; a refused one keeps the row and the fields.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        ' Any exception inside this Try abandons the remaining steps silently, but Button38's
        ' handler after End Try still runs.
        Try

            ' Pending window messages are processed before the quantity and free-goods boxes are
            ' read.
            Application.DoEvents()
            If TextBox1.Text <> "" Or TextBox10.Text <> "" Then

                Button3_Click(sender, e)
                ' A quantity that Button3 refused stays, with the selection, to be corrected.
                If TextBox1.Text <> "" Then Exit Sub

            End If


            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox10.Text = ""


            Label33.Text = "-"
            Label51.Text = ""
            Label95.Text = ""
            Label97.Text = ""


            Dim RIGA As Integer


            RIGA = DataGridView1.CurrentCell.RowIndex

            ' The first row has no previous row, so the selection stays and only the Prosegui
            ' steps run.
            If RIGA < 1 Then

                GoTo Prosegui

            End If

            DataGridView1.CurrentCell = DataGridView1.Rows(RIGA - 1).Cells(0)
            DataGridView1.FirstDisplayedScrollingRowIndex = RIGA - 1

            RIGA = RIGA - 1
            Label4.Text = RIGA
            ' Product grid cell 0 becomes the code Button3 saves, and cell 1 the description it
            ' cleans. Cell 7 fills both Label7 and the editable price box TextBox6, so Button3
            ' saves whatever price is typed there.
            Label3.Text = DataGridView1.Rows(RIGA).Cells(0).Value
            Label2.Text = DataGridView1.Rows(RIGA).Cells(1).Value
            Label9.Text = DataGridView1.Rows(RIGA).Cells(2).Value

            Dim PREZZO, LOTTO, DESCR, CAT_SCO, ESENZIONE, PREZZO_OMAGGIO As Object

            PREZZO = DataGridView1.Rows(RIGA).Cells(7).Value
            Label7.Text = PREZZO
            TextBox6.Text = PREZZO
            Label1.Text = DataGridView1.Rows(RIGA).Cells(4).Value
            Label13.Text = DataGridView1.Rows(RIGA).Cells(4).Value
            CAT_SCO = DataGridView1.Rows(RIGA).Cells(12).Value
            ESENZIONE = DataGridView1.Rows(RIGA).Cells(13).Value
            Label89.Text = CAT_SCO

            ' Cell 13 is joined in front of cell 5 as text, so with cell 13 empty and cell 5 at
            ' "22", Label48 reads "22". Button3 saves Label48 as the line's VAT cell.
            Label48.Text = ESENZIONE & DataGridView1.Rows(RIGA).Cells(5).Value
            Label59.Text = "C.Ult.:" + DataGridView1.Rows(RIGA).Cells(8).Value
            Label58.Text = "C.Std.:" + DataGridView1.Rows(RIGA).Cells(9).Value
            LOTTO = DataGridView1.Rows(RIGA).Cells(2).Value
            PREZZO_OMAGGIO = DataGridView1.Rows(RIGA).Cells(14).Value

            Dim OMAGGIO, CANVASS As Object

            OMAGGIO = DataGridView1.Rows(RIGA).Cells(15).Value
            CANVASS = DataGridView1.Rows(RIGA).Cells(16).Value

            ' A non-empty cell 14 shows a message together with cell 16. A non-empty cell 16 also
            ' fills TextBox16; when it is empty, TextBox16 keeps the previous row's value, which
            ' Button3 then saves.
            If PREZZO_OMAGGIO <> "" Then MsgBox(PREZZO_OMAGGIO & " - Canvass Omaggi: " & CANVASS, MsgBoxStyle.Information)
            If CANVASS <> "" Then TextBox16.Text = CANVASS

Prosegui:
            Button15_Click(sender, e)
            TextBox1.Focus()


            ' Unless a note was confirmed through Button6, Label29, Label31 and the new row index
            ' in Label4 are copied into Label53, Label54 and Label55 on each move.
            If Label29.Text <> "Testo:" Then
                Label53.Text = Label29.Text
                Label54.Text = Label31.Text
                Label55.Text = Label4.Text
            End If

        Catch ex As Exception

        End Try

        ' Skipped when a refused quantity exits early, but still reached when an exception
        ' abandons the Try.
        Button38_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Moves to the next product row in the same way as Button17_Click. A pending quantity or free
    ''' goods is saved first, and a refused quantity stops the move. It does not call
    ''' Application.DoEvents first.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Try

            If TextBox1.Text <> "" Or TextBox10.Text <> "" Then

                Button3_Click(sender, e)
                If TextBox1.Text <> "" Then Exit Sub

            End If


            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox10.Text = ""

            Label33.Text = "-"
            Label51.Text = ""
            Label95.Text = ""
            Label97.Text = ""

            Dim RIGA, MAXRIGA As Integer


            RIGA = DataGridView1.CurrentCell.RowIndex
            MAXRIGA = DataGridView1.Rows.Count - 1

            ' The last index is Rows.Count - 1, so with 5 rows, RIGA 4 goes straight to Prosegui
            ' and the selection stays.
            If RIGA >= DataGridView1.Rows.Count - 1 Then

                GoTo Prosegui

            End If

            DataGridView1.CurrentCell = DataGridView1.Rows(RIGA + 1).Cells(0)
            DataGridView1.FirstDisplayedScrollingRowIndex = RIGA + 1

            RIGA = RIGA + 1
            Label4.Text = RIGA
            Label3.Text = DataGridView1.Rows(RIGA).Cells(0).Value
            Label2.Text = DataGridView1.Rows(RIGA).Cells(1).Value
            Label9.Text = DataGridView1.Rows(RIGA).Cells(2).Value

            Dim PREZZO, LOTTO, DESCR, CAT_SCO, ESENZIONE, PREZZO_OMAGGIO As Object

            PREZZO = DataGridView1.Rows(RIGA).Cells(7).Value
            Label7.Text = PREZZO
            TextBox6.Text = PREZZO

            CAT_SCO = DataGridView1.Rows(RIGA).Cells(12).Value
            ESENZIONE = DataGridView1.Rows(RIGA).Cells(13).Value
            Label89.Text = CAT_SCO

            Label1.Text = DataGridView1.Rows(RIGA).Cells(4).Value
            Label13.Text = DataGridView1.Rows(RIGA).Cells(4).Value
            Label48.Text = ESENZIONE & DataGridView1.Rows(RIGA).Cells(5).Value
            Label59.Text = "C.Ult.:" + DataGridView1.Rows(RIGA).Cells(8).Value
            Label58.Text = "C.Std.:" + DataGridView1.Rows(RIGA).Cells(9).Value
            LOTTO = DataGridView1.Rows(RIGA).Cells(2).Value
            PREZZO_OMAGGIO = DataGridView1.Rows(RIGA).Cells(14).Value

            Dim OMAGGIO, CANVASS As Object

            OMAGGIO = DataGridView1.Rows(RIGA).Cells(15).Value
            CANVASS = DataGridView1.Rows(RIGA).Cells(16).Value

            If PREZZO_OMAGGIO <> "" Then MsgBox(PREZZO_OMAGGIO & " - Canvass Omaggi: " & CANVASS, MsgBoxStyle.Information)
            If CANVASS <> "" Then TextBox16.Text = CANVASS

Prosegui:
            Button15_Click(sender, e)

            TextBox1.Focus()

            If Label29.Text <> "Testo:" Then
                Label53.Text = Label29.Text
                Label54.Text = Label31.Text
                Label55.Text = Label4.Text
            End If


        Catch ex As Exception

        End Try

        ' As in Button17_Click, this is skipped after a refused quantity but runs after an
        ' exception.
        Button38_Click(sender, e)

    End Sub


End Class
