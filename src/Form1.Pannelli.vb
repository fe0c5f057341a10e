' Loads product categories from a MySQL database over ODBC into two grids, looks up a customer's
' discount category and price list, and handles several panel, picture and totals controls on the
' form. Button23_Click fills DataGridView3 with second-level category codes and then calls
' Button32_Click, which fills DataGridView4 with top-level codes. Each database handler builds its
' own connection from Configurazione.CONFIG entries "10", "11", "13" and "14" and closes it before
' returning. Text boxes that hold totals inputs trigger TOTALI or TOTALI_CARRELLO on every change.
Imports System.Data.Odbc

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel

#Region "Controlli eventi"

#Region "Eventi da Textbox10"

    Private Sub Label85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

#End Region

#Region "Pulsanti Principali"


    ''' <summary>
    ''' Fills DataGridView3 with one row per distinct two-character subcategory segment. Each row
    ''' gets 1 in the first cell, the segment and the description from column 3.
    ''' </summary>
    Private Sub Button23_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim query As String
        Dim comando As OdbcCommand
        Dim connessione As OdbcConnection
        Dim reader As OdbcDataReader
        Dim CODICESTRUTTURA, CODICESTRUTTURA_PADRE As String
        Try
            DataGridView3.Rows.Clear()
            Dim tabella_gruppi As String = "IMP_ANAMER"
            Dim server1 As String = Configurazione.CONFIG("10")
            Dim db1 As String = Configurazione.CONFIG("11")
            Dim user1 As String = Configurazione.CONFIG("13")
            Dim psw1 As String = Configurazione.CONFIG("14")

            connessione = New OdbcConnection()
            connessione.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server1 & _
            ";Database=" & db1 & ";User=" & user1 & _
            ";Password=" & psw1 & ";Option=3;"
            ' Only rows with a non-empty parent code are selected, and MID is 1-based. Grouping on
            ' characters 3–4 of CKY_MERC collapses rows that share that segment, so codes "0105A"
            ' and "0205B" give a single "05" row.
            query = "SELECT * FROM " & tabella_gruppi & " where CKY_MERC_PADRE <>'' group by MID(CKY_MERC,3,2)"
            connessione.Open()
            comando = New OdbcCommand(query, connessione)
            reader = comando.ExecuteReader
            Dim stato, categoria, descrizione As String
            While reader.Read
                ' A row that throws while it is read or added is skipped, and the loop moves on to
                ' the next row.
                Try
                    CODICESTRUTTURA = Trim(reader.GetValue(1))
                    ' Applies the same slice as the GROUP BY, so "0105A" after trimming shows as
                    ' "05".
                    CODICESTRUTTURA = Mid(CODICESTRUTTURA, 3, 2)
                    categoria = Trim(reader.GetValue(2))
                    descrizione = Trim(reader.GetValue(3))
                    DataGridView3.Rows.Add(1, CODICESTRUTTURA, descrizione)

                Catch
                End Try
            End While

            connessione.Close()
        Catch ex As Exception
            connessione.Close()
            MsgBox(ex.Message)
        End Try
        ' Reloads the top-level categories into DataGridView4. This runs even when the load above
        ' failed, after the outer Catch has shown the error.
        Button32_Click(sender, e)
    End Sub

#End Region

#Region "Selezione tutti"


    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Try
            ' The upper bound is Count - 2, so the last grid row is never touched. With 5 rows,
            ' indexes 0 to 3 are cleared.
            For s = 0 To DataGridView3.Rows.Count - 1 - 1
                DataGridView3.Rows(s).Cells(0).Value = False
            Next
        Catch
        End Try
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Try
            ' Uses the same bound as Button28_Click, so indexes 0 to Count - 2 are checked and the
            ' last row is left as is.
            For s = 0 To DataGridView3.Rows.Count - 1 - 1
                DataGridView3.Rows(s).Cells(0).Value = True
            Next
        Catch
        End Try
    End Sub

#End Region


#Region "Pannellino Categorie"
    ''' <summary>
    ''' Toggles the category panel. Opening it moves it to (109,130), empties and focuses TextBox3
    ''' and resets Label4 to "0". Closing it returns focus to TextBox1.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If Panel21.Visible = False Then
            Panel21.Visible = True
            Panel21.Location = New Point(109, 130)
            TextBox3.Text = ""
            TextBox3.Focus()
            Label4.Text = "0"
        Else
            Panel21.Visible = False
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Panel21.Visible = False
        ' After hiding the panel, the work is passed to Button25_Click with the same sender and
        ' arguments.
        Button25_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Fills DataGridView4 with top-level categories, which are rows whose parent code is empty. It
    ''' keeps only the first two characters of the trimmed code, so "01000" shows as "01". It is
    ''' also called at the end of Button23_Click.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim query As String
        Dim comando As OdbcCommand
        Dim connessione As OdbcConnection
        Dim reader As OdbcDataReader
        Dim CODICESTRUTTURA, CODICESTRUTTURA_PADRE As String
        Try
            DataGridView4.Rows.Clear()
            Dim tabella_gruppi As String = "IMP_ANAMER"
            Dim server1 As String = Configurazione.CONFIG("10")
            Dim db1 As String = Configurazione.CONFIG("11")
            Dim user1 As String = Configurazione.CONFIG("13")
            Dim psw1 As String = Configurazione.CONFIG("14")

            connessione = New OdbcConnection()
            connessione.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server1 & _
            ";Database=" & db1 & ";User=" & user1 & _
            ";Password=" & psw1 & ";Option=3;"
            ' Unlike the subcategory query there is no GROUP BY, so every top-level row produces
            ' its own grid row.
            query = "SELECT * FROM " & tabella_gruppi & " where CKY_MERC_PADRE ='' "

            connessione.Open()
            comando = New OdbcCommand(query, connessione)
            reader = comando.ExecuteReader
            Dim stato, categoria, descrizione As String
            While reader.Read
                Try
                    CODICESTRUTTURA = Trim(reader.GetValue(1))
                    CODICESTRUTTURA = Mid(CODICESTRUTTURA, 1, 2)
                    categoria = Trim(reader.GetValue(2))
                    descrizione = Trim(reader.GetValue(3))
                    DataGridView4.Rows.Add(1, CODICESTRUTTURA, descrizione)
                Catch
                End Try
            End While

            connessione.Close()
        Catch ex As Exception
            connessione.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Foto"
    ''' <summary>
    ''' Opens a new foto form showing the same background image as PictureBox1. If copying the image
    ''' throws, the error is swallowed and the form still opens without an image.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Dim foto1 As New foto
        foto1.PictureBox1.BackgroundImage = Nothing
        Try
            foto1.PictureBox1.BackgroundImage = PictureBox1.BackgroundImage
        Catch
        End Try
        foto1.Show()
    End Sub


    ''' <summary>
    ''' Toggles PictureBox1 over the area at (124,121), 770x476. When it is hidden, Panel23 and
    ''' DataGridView1 are moved and resized into that same area.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        If PictureBox1.Visible = False Then
            PictureBox1.Visible = True
            PictureBox1.Location = New Drawing.Point(124, 121)
            PictureBox1.Size = New Size(770, 476)
            TextBox1.Focus()
        Else
            PictureBox1.Visible = False
            Panel23.Location = New Drawing.Point(124, 121)
            Panel23.Size = New Size(770, 476)
            DataGridView1.Size = New Size(770, 476)
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the customer code from Label34 and writes the discount category to Label87 and the
    ''' price list to Label88.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Dim tabella As String
        Dim codice_cliente As String
        Dim connessione As OdbcConnection
        Dim query As String
        Dim comando As OdbcCommand
        Dim reader As OdbcDataReader
        tabella = "imp_pico"
        Dim server1 As String = Configurazione.CONFIG("10")
        Dim db1 As String = Configurazione.CONFIG("11")
        Dim listino_cliente, categoria_sconto As Object
        Dim user1 As String = Configurazione.CONFIG("13")
        Dim psw1 As String = Configurazione.CONFIG("14")
        connessione = New OdbcConnection()
        connessione.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & server1 & _
                    ";Database=" & db1 & ";User=" & user1 & _
                    ";Password=" & psw1 & ";Option=3;"
        codice_cliente = Label34.Text


        ' Codes starting with "CON" are looked up in the contatti table. For these the discount
        ' category is always 0 and only the price list is read.
        If Mid(codice_cliente, 1, 3) = "CON" Then
            ' Replace with start 1 and count -1 removes every "CON" in the string, not only the
            ' prefix. For example, "CON12" becomes "12".
            codice_cliente = Replace(codice_cliente, "CON", "", 1, -1, CompareMethod.Binary)
            query = "SELECT listino FROM contatti where id=?"
            connessione.Open()
            comando = New OdbcCommand(query, connessione)
            ' ODBC binds parameters by position to the "?" placeholders, so the "@id" name is not
            ' used for matching. Only the order of AddWithValue calls matters.
            comando.Parameters.AddWithValue("@id", codice_cliente)
            reader = comando.ExecuteReader
            Try
                ' If no row matches, Read returns False and GetString throws. The Catch swallows
                ' this, so Label87 and Label88 keep their previous text.
                reader.Read()
                categoria_sconto = 0
                listino_cliente = reader.GetString(0)
                Label87.Text = categoria_sconto
                Label88.Text = listino_cliente
            Catch ex As Exception

            End Try
            connessione.Close()
            ' Returning here keeps a contact code from also being looked up in imp_pico.
            Exit Sub
        End If

        ' For ordinary customers, the discount category and the price list come from the first
        ' matching imp_pico row, in that column order.
        query = "SELECT ngb_cat_cf_sco,ngb_lis FROM " & tabella & " where cky_cnt=?"
        connessione.Open()
        comando = New OdbcCommand(query, connessione)
        comando.Parameters.AddWithValue("@cky_cnt", codice_cliente)
        reader = comando.ExecuteReader
        Try
            reader.Read()
            categoria_sconto = reader.GetString(0)
            listino_cliente = reader.GetString(1)
            Label87.Text = categoria_sconto
            Label88.Text = listino_cliente
        Catch ex As Exception

        End Try
        connessione.Close()

        Exit Sub

    End Sub
#End Region

#End Region

#Region "Controlli Preliminari"

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        ' Setting the text to "0,00" raises TextChanged again with non-empty text. As a result
        ' TOTALI_CARRELLO runs twice when the box is emptied.
        If TextBox9.Text = "" Then TextBox9.Text = "0,00"
        TOTALI_CARRELLO()
    End Sub

    ''' <summary>
    ''' Enter moves focus to TextBox2. The Right and Left arrows reuse the Button16 and Button17
    ''' click handlers, passing the KeyEventArgs through as plain EventArgs.
    ''' </summary>
    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                TextBox2.Focus()
            End If
            If e.KeyCode = Keys.Right Then
                Button16_Click(sender, e)
            End If
            If e.KeyCode = Keys.Left Then
                Button17_Click(sender, e)
            End If

        Catch
        End Try

    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        ' There is no Try here, so an exception from TOTALI reaches the TextChanged caller. The
        ' TextBox16 and TextBox17 handlers swallow the same kind of error instead.
        TOTALI()
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        TOTALI_CARRELLO()

    End Sub

#End Region

#Region "PULSANTE"
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Label104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region
#Region "Controlli Testata"


    ''' <summary>
    ''' TOTALI runs on every keystroke, and any exception it raises is discarded.
    ''' </summary>
    Private Sub TextBox17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.TextChanged
        Try
            TOTALI()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TextBox16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.TextChanged
        Try
            TOTALI()
        Catch ex As Exception
        End Try
    End Sub

#End Region
    Private Sub Panel33_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel33.Paint
    End Sub

#Region "Picture Box"
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' A double-click opens the enlarged photo form by reusing Button34_Click.
        Button34_Click(sender, e)
    End Sub

#End Region

End Class
