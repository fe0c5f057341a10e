' Handles the order screen's cart: it saves the cart grid to the database, turns it into a
' confirmed order, and keeps the price and quantity inputs of the current product in step with the
' grid. Button27_Click and Button12_Click both read the grid positionally, with column 0 as
' customer, 1 product, 2 description, 3 pack, 4 quantity, 5 price, 6 discount, 7 VAT, 9 tax, 10
' cash-on-delivery, 11 free items and 12 free packs. Both build their ODBC connection from
' configuration keys 10, 11, 13 and 14, and run every statement through ComandoParametri.
' Configuration key 25 ("SI" or "NO") chooses whether the tax and cash-on-delivery amounts are
' stored.
Imports System.Data.Odbc
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the VAT-inclusive price that TextBox6_TextChanged computes from TextBox6 and Label48.
    ''' </summary>
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its text is stored as the note column of the order header in Button12_Click.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its text is stored as the payment column of the order header.
    ''' </summary>
    Friend WithEvents Label70 As System.Windows.Forms.Label

    ''' <summary>
    ''' ODBC binds "?" placeholders by position, not by name, so the values must come in the same
    ''' order as the placeholders in sql. A Nothing value is bound as an empty string, and every
    ''' value is bound as a string for the database to convert. ParamArray lets callers pass either
    ''' a ready array or a plain list of arguments.
    ''' </summary>
    Private Function ComandoParametri(ByVal sql As String, ByVal conn As OdbcConnection, ByVal ParamArray valori() As String) As OdbcCommand
        Dim cmd As New OdbcCommand(sql, conn)
        For Each valore As String In valori
            cmd.Parameters.AddWithValue("?", If(valore, ""))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Saves the grid as the cart of the form's customer (Label34). The old cart rows are deleted
    ''' first, then each grid row is inserted. Any exception ends the save with its message.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        Dim magazzino As String
        Dim codalt As String
        ' "NO" stores the line without tax and cash-on-delivery; "SI" stores both; the choice is
        ' made per row below.
        Dim accisa As String = Configurazione.CONFIG("25")

        Try


            Dim righe As Integer
            Dim sql As String
            Dim cliente As String
            Dim codcliente As String
            Dim conn As OdbcConnection
            Dim cmd As OdbcCommand
            Dim riscontrati As Integer
            Dim prodotto As String
            Dim descrizione As String
            Dim confezione As String
            Dim quantita As String
            Dim prezzo As String
            Dim sconto As String
            Dim iva As String
            Dim imposta As String
            Dim contrassegno As String
            Dim omaggi As String
            Dim rec As Integer
            Dim totale As String
            Dim conf_omaggi As String
            Dim valori() As String
            Dim tabella As String = "carrello"
            Dim hostname As String = Configurazione.CONFIG("10")
            Dim DB As String = Configurazione.CONFIG("11")
            Dim uid As String = Configurazione.CONFIG("13")
            Dim pwd As String = Configurazione.CONFIG("14")
            Dim contatore As Integer
            totale = Me.DataGridView2.Rows(0).Cells(0).Value + System.DateTime.Now
            cliente = Me.DataGridView2.Rows(0).Cells(0).Value

            conn = New OdbcConnection()
            ' The connection is opened and closed around each statement rather than held open, so
            ' every delete and insert commits on its own.
            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};" & _
                "Server=" & hostname & ";" & _
                "Database=" & DB & ";" & _
                "User=" & uid & ";" & _
                "Password=" & pwd & ";" & _
                "Option=3;"

            ' Deleting before inserting means saving again replaces that customer's cart rows
            ' instead of adding to them. Only rows for the form's customer are removed, also when
            ' the grid has no line left.
            codcliente = Label34.Text
            'chiudo eventuali ordini aperti
            sql = "DELETE FROM " & tabella & " where cliente=?"
            valori = New String() {codcliente}
            conn.Open()
            cmd = ComandoParametri(sql, conn, valori)
            riscontrati = cmd.ExecuteNonQuery()
            conn.Close()


            ' Count minus one leaves out the grid's last row, so with 4 rows in the grid rows 0 to
            ' 2 are saved.
            righe = Me.DataGridView2.Rows.Count - 1
            If righe < 1 Then

            Else

                tabella = "carrello"

                rec = Me.DataGridView2.Rows.Count - 1

                ' Each row is a separate insert with no transaction, so an exception partway
                ' through leaves the earlier rows inserted and the old cart already deleted.
                For contatore = 0 To rec - 1

                    cliente = Me.DataGridView2.Rows(contatore).Cells(0).Value
                    prodotto = Me.DataGridView2.Rows(contatore).Cells(1).Value
                    descrizione = Me.DataGridView2.Rows(contatore).Cells(2).Value
                    confezione = Me.DataGridView2.Rows(contatore).Cells(3).Value
                    quantita = Me.DataGridView2.Rows(contatore).Cells(4).Value

                    prezzo = Me.DataGridView2.Rows(contatore).Cells(5).Value
                    sconto = Me.DataGridView2.Rows(contatore).Cells(6).Value
                    iva = Me.DataGridView2.Rows(contatore).Cells(7).Value
                    ' Cell 8 is not read; the cells jump from 7 to 9.
                    imposta = Me.DataGridView2.Rows(contatore).Cells(9).Value
                    contrassegno = Me.DataGridView2.Rows(contatore).Cells(10).Value
                    omaggi = Me.DataGridView2.Rows(contatore).Cells(11).Value
                    conf_omaggi = Me.DataGridView2.Rows(contatore).Cells(12).Value



                    ' The connection string is set again to the same values while the connection
                    ' is closed; this does not change the target database.
                    conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};" & _
                        "Server=" & hostname & ";" & _
                        "Database=" & DB & ";" & _
                        "User=" & uid & ";" & _
                        "Password=" & pwd & ";" & _
                        "Option=3;"

                    ' The value array must match the column list item by item; twelve placeholders
                    ' are used here and fourteen in the "SI" branch.
                    If accisa = "NO" Then


                        sql = "insert INTO " & tabella & " (cliente,prodotto,descrizione,confezione,quantita,prezzo,sconto,iva,magazzino,codalt,omaggi,conf_omaggi) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                        ' magazzino and codalt are never assigned in this method, so
                        ' ComandoParametri binds them as empty strings.
                        valori = New String() {cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva, magazzino, codalt, omaggi, conf_omaggi}
                    End If


                    If accisa = "SI" Then


                        sql = "insert INTO " & tabella & " (cliente,prodotto,descrizione,confezione,quantita,prezzo,sconto,iva,magazzino,codalt,imposta,contrassegno,omaggi,conf_omaggi) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                        valori = New String() {cliente, prodotto, descrizione, confezione, quantita, prezzo, sconto, iva, magazzino, codalt, imposta, contrassegno, omaggi, conf_omaggi}
                    End If

                    conn.Open()
                    cmd = ComandoParametri(sql, conn, valori)
                    riscontrati = cmd.ExecuteNonQuery()
                    conn.Close()
                Next



            End If


        Catch ex As Exception : MsgBox(ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' Confirms the cart as an order and writes one header row to oc_testata. It then writes one
    ''' oc_corpo row per grid line plus, when key 25 is "SI", two fixed charge rows. Finally it
    ''' empties the grid, deletes the customer's saved cart and closes the form. Every row of the
    ''' order shares the same rifdoc value, which links the body rows to the header.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim accisa As String = Configurazione.CONFIG("25")

        ' Answering No leaves the grid and the database untouched.
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Hai scelto di Confermare il carrello e quindi di inviare un nuovo ordine. Vuoi Procedere con l' acquisto?", MsgBoxStyle.YesNo)

        If result = MsgBoxResult.Yes Then


        Else
            Exit Sub
        End If

        Dim righe As Integer = Me.DataGridView2.Rows.Count - 1


        ' A grid whose only row is the last one, which is never saved, counts as empty.
        If righe <= 0 Then
            MsgBox("ATTENZIONE CARRELLO VUOTO", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Try

            Dim tabella As String
            Dim hostname As String
            Dim DB As String
            Dim uid As String
            Dim pwd As String
            Dim conn As OdbcConnection
            Dim sql As String

            Dim cmd As OdbcCommand
            Dim cliente As String
            Dim prodotto As String
            Dim descrizione As String
            Dim confezione As String
            Dim quantita As String
            Dim prezzo As String
            Dim sconto As String
            Dim iva As String
            Dim magazzino As String
            Dim omaggi As String

            Dim riscontrati As Integer
            Dim rec As Integer
            Dim ragsoc As String
            Dim ind As String
            Dim CAP As String
            Dim loc As String
            Dim rifdoc As String
            Dim pro As String
            Dim data As String
            Dim nota As String
            Dim export As String
            Dim totale As String
            Dim trasporto As String
            Dim pagamento As String
            Dim conf_omaggi As String

            Dim contatore As Integer
            Dim imposta As String
            Dim contrassegno As String

            tabella = "oc_testata"
            hostname = Configurazione.CONFIG("10")
            DB = Configurazione.CONFIG("11")
            uid = Configurazione.CONFIG("13")
            pwd = Configurazione.CONFIG("14")
            trasporto = TextBox9.Text
            ' The comma decimal separator is swapped for a dot, so "5,50" is stored as "5.50".
            trasporto = Replace(trasporto, ",", ".")
            conn = New OdbcConnection()

            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};" & _
                "Server=" & hostname & ";" & _
                "Database=" & DB & ";" & _
                "User=" & uid & ";" & _
                "Password=" & pwd & ";" & _
                "Option=3;"


            ' The document reference is built from the first grid row's customer cell plus the
            ' current date and time, which makes it differ between orders saved at different
            ' moments.
            rifdoc = Me.DataGridView2.Rows(0).Cells(0).Value + System.DateTime.Now
            ' The date is stored as the text Now converts to, so its format follows the machine's
            ' regional settings.
            data = System.DateTime.Now

            totale = Label46.Text
            export = "NO"

            cliente = Label34.Text
            pagamento = Label70.Text
            ragsoc = TextBox11.Text
            ind = TextBox12.Text
            CAP = TextBox13.Text
            loc = TextBox14.Text
            pro = TextBox15.Text
            nota = TextBox8.Text
            sql = "insert INTO " & tabella & " (rifdoc,cliente,data,totale,export,note,pagamento,trasporto,dest_ragsoc,dest_ind,dest_cap,dest_loc,dest_pro) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)"

            conn.Open()
            ' The arguments follow the column list one for one, as ComandoParametri binds them by
            ' position.
            cmd = ComandoParametri(sql, conn, rifdoc, cliente, data, totale, export, nota, pagamento, trasporto, ragsoc, ind, CAP, loc, pro)
            riscontrati = cmd.ExecuteNonQuery()
            conn.Close()


            'qui carrello

            tabella = "oc_corpo"

            rec = Me.DataGridView2.Rows.Count - 1

            ' Same range as when saving the cart: the grid's last row is skipped.
            For contatore = 0 To rec - 1

                ' This overwrites the customer read from Label34, so the charge rows and the final
                ' cart delete below use the customer cell of the last grid row.
                cliente = Me.DataGridView2.Rows(contatore).Cells(0).Value
                prodotto = Me.DataGridView2.Rows(contatore).Cells(1).Value
                descrizione = Me.DataGridView2.Rows(contatore).Cells(2).Value
                confezione = Me.DataGridView2.Rows(contatore).Cells(3).Value
                quantita = Me.DataGridView2.Rows(contatore).Cells(4).Value

                prezzo = Me.DataGridView2.Rows(contatore).Cells(5).Value
                sconto = Me.DataGridView2.Rows(contatore).Cells(6).Value
                iva = Me.DataGridView2.Rows(contatore).Cells(7).Value
                imposta = Me.DataGridView2.Rows(contatore).Cells(9).Value
                contrassegno = Me.DataGridView2.Rows(contatore).Cells(10).Value
                omaggi = Me.DataGridView2.Rows(contatore).Cells(11).Value
                conf_omaggi = Me.DataGridView2.Rows(contatore).Cells(12).Value





                ' The body columns store neither VAT, tax nor cash-on-delivery per line, even
                ' though these cells are read above.
                sql = "insert INTO " & tabella & " (rifdoc,cliente,prodotto,confezione,quantita,prezzo,SCONTO, descrizione,magazzino,omaggi,conf_omaggi) VALUES (?,?,?,?,?,?,?,?,?,?,?)"

                conn.Open()
                cmd = ComandoParametri(sql, conn, rifdoc, cliente, prodotto, confezione, quantita, prezzo, sconto, descrizione, magazzino, omaggi, conf_omaggi)
                riscontrati = cmd.ExecuteNonQuery()
                conn.Close()

            Next

            ' The two extra rows use fixed product codes IMP and CONTR, with pack and quantity of
            ' 1 and the price taken from Label79 and Label82 with commas changed to dots.
            If accisa = "SI" Then
                imposta = Label79.Text
                imposta = Replace(imposta, ",", ".")
                contrassegno = Label82.Text

                contrassegno = Replace(contrassegno, ",", ".")
                'qui inserisco i due finali non articoli

                sql = "insert INTO " & tabella & " (rifdoc,cliente,prodotto,confezione,quantita,prezzo,SCONTO, descrizione,magazzino) VALUES (?,?,'IMP','1','1',?,'','IMPOSTA DI FABBRICAZIONE','')"


                conn.Open()
                cmd = ComandoParametri(sql, conn, rifdoc, cliente, imposta)
                riscontrati = cmd.ExecuteNonQuery()
                conn.Close()

                sql = "insert INTO " & tabella & " (rifdoc,cliente,prodotto,confezione,quantita,prezzo,SCONTO, descrizione,magazzino) VALUES (?,?,'CONTR','1','1',?,'','CONTRASSEGNO','')"


                conn.Open()
                cmd = ComandoParametri(sql, conn, rifdoc, cliente, contrassegno)
                riscontrati = cmd.ExecuteNonQuery()
                conn.Close()
            End If


            'qui aggiusto tutta roba

            Me.DataGridView2.Rows.Clear()
            ' Resets the displayed total to match the emptied grid.
            Label4.Text = "0,00"



            'qui cancello

            tabella = "carrello"

            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};" & _
                "Server=" & hostname & ";" & _
                "Database=" & DB & ";" & _
                "User=" & uid & ";" & _
                "Password=" & pwd & ";" & _
                "Option=3;"

            ' Deletes the saved cart only after the whole order has been written; an exception
            ' before this point leaves the cart in place and the form open.
            sql = "DELETE FROM " & tabella & " where CLIENTE =?"
            conn.Open()
            cmd = ComandoParametri(sql, conn, cliente)
            riscontrati = cmd.ExecuteNonQuery()
            conn.Close()


            MsgBox("Ordine salvato Correttamente", MsgBoxStyle.Information)

            ' The form closes only on success; on an exception the message is shown and the grid
            ' keeps whatever state it had reached.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            ' Enter moves focus from the price box to TextBox1, the box whose value Button15_Click
            ' treats as quantity.
            If e.KeyCode = Keys.Enter Then
                TextBox1.Focus()

            End If
        Catch
        End Try
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Try
            Dim iva As String = Label48.Text
            ' Val reads only up to the first character it cannot parse and uses a dot as the
            ' decimal mark, so "12,50" yields 12.
            Dim importo As New Decimal(Val(TextBox6.Text))
            importo = importo.ToString("0.00")
            ' With TextBox6 = "10" and Label48 = "22": 10 + 10 * 22 / 100 = 12.2, shown with two
            ' decimals. A non-numeric Label48 makes this conversion throw, and the empty Catch
            ' leaves Label45 unchanged.
            Dim iva_totale As New Decimal((importo + (importo) * iva / 100))
            iva_totale = iva_totale.ToString("0.00")
            Label45.Text = "€ " & iva_totale
        Catch

        End Try
    End Sub

    Private Sub TextBox6_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Validated
        ' Commas become dots so the value matches what Val expects in TextBox6_TextChanged.
        TextBox6.Text = Replace(TextBox6.Text, ",", ".")
        Me.Label7.Text = TextBox6.Text
        TOTALI()
    End Sub

    ''' <summary>
    ''' Validating fires before Validated, so leaving the box runs this normalization and TOTALI
    ''' twice, once in each handler.
    ''' </summary>
    Private Sub TextBox6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox6.Validating
        TextBox6.Text = Replace(TextBox6.Text, ",", ".")
        Me.Label7.Text = TextBox6.Text
        TOTALI()
    End Sub

    Private Sub Panel8_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel8.Paint

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Checks whether the grid already holds the current product for the current customer, and if
    ''' so loads that line's quantity, pack, free items and discount into the input boxes. Without a
    ''' match the boxes keep what the user typed.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        Dim codice As String = Label34.Text
        Dim prodotto As String = Label3.Text
        Dim descrizione As String = Label2.Text
        Dim prezzo As String = TextBox6.Text
        Dim confezione As String = TextBox17.Text
        Dim conf_omaggi As String = TextBox16.Text
        Dim omaggi As Object
        Dim qta As Double = Val(TextBox1.Text)
        Dim sconto As String = TextBox2.Text
        Dim iva As String = Label48.Text

        ' Unlike the save routines this scans every grid row, including the last one.
        Dim rec As Integer = Me.DataGridView2.Rows.Count

        Dim acquistato As Boolean = False

        ' The loop does not stop at a match, so if the product appears more than once the last
        ' matching row's values win.
        For contatore As Integer = 0 To rec - 1

            If Me.DataGridView2.Rows(contatore).Cells(1).Value = prodotto And Me.DataGridView2.Rows(contatore).Cells(0).Value = codice Then
                acquistato = True
                ' A grid value replaces the typed quantity only when acquistato becomes True;
                ' otherwise qta is not written back.
                qta = Me.DataGridView2.Rows(contatore).Cells(4).Value
                sconto = Me.DataGridView2.Rows(contatore).Cells(6).Value
                omaggi = Me.DataGridView2.Rows(contatore).Cells(11).Value
                confezione = Me.DataGridView2.Rows(contatore).Cells(3).Value
                conf_omaggi = Me.DataGridView2.Rows(contatore).Cells(12).Value



            End If

        Next

        If acquistato = True Then
            TextBox1.Text = qta
            TextBox17.Text = confezione
            TextBox16.Text = conf_omaggi
            ' omaggi is assigned only inside the match branch, and it is read only when acquistato
            ' is True.
            TextBox10.Text = omaggi
            TextBox2.Text = sconto
        Else

        End If

    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub


    Private Sub Label53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label53.Click

    End Sub

End Class
