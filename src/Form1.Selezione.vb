' Loads articles from a MySQL database over ODBC into DataGridView1 and keeps a set of labels,
' text boxes and a picture in step with the selected grid row. Button19_Click picks a SELECT from
' configuration values and the stored selection in Label53 and Label54. It drops rows whose group
' codes are unchecked in DataGridView4 or DataGridView3, then moves to the row index held in
' Label55. Entering a row raises DataGridView1_RowEnter, which copies that row's cells by column
' index into the detail controls and then runs Button24_Click. The value order given to Rows.Add
' and the indexes read in RowEnter must stay aligned.
Imports System.Data.Odbc
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    ''' <summary>
    ''' DataGridView3 and DataGridView4 act as group filters: column 1 holds a two-character code
    ''' and column 0 a check value, read by the loops in Button19_Click.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        Try
            Dim comm As OdbcCommand
            Dim conn As OdbcConnection
            Dim reader As OdbcDataReader

            ' Clearing first makes every click rebuild the list from the database instead of
            ' appending to it.
            DataGridView1.Rows.Clear()

            Dim COD, DES, COD1, DES1, UMS, GR, ALI, PRZ, CODP, PRZC, ICN, ALIN, IVA, CONF As Object
            Dim COD_ALT, A, B As Object
            Dim NUMRIG As String
            Dim PRI, ScortaMin, prima, Giacenza, print As Object

            Dim CicloNumero As Integer
            Dim CicloStringa As String
            Dim AnnoMassimo As Integer
            Dim AnnoMinimo As Double
            ' TextBox1 is emptied and focused before loading; RowEnter also hands focus back to it
            ' after each row change.
            TextBox1.Text = ""
            Label8.Text = "€ 0,00"
            TextBox1.Focus()
            '----------------------------------------------------------------------------------------------
            Dim tabella As String, SERVER As String, DB As String, UTENTE As String, PSW As String
            Dim selgrd As Object
            Dim FiltraMerc, ANNI As String

            tabella = "prodotti"
            ' Configuration values come back as strings: key "1" is a year count and key "21"
            ' switches the stock filter with "SI" or "NO".
            SERVER = Configurazione.CONFIG("10")
            DB = Configurazione.CONFIG("11")
            UTENTE = Configurazione.CONFIG("13")
            PSW = Configurazione.CONFIG("14")
            ANNI = Configurazione.CONFIG("1")
            FiltraMerc = Configurazione.CONFIG("21")
            selgrd = Label4.Text
            conn = New OdbcConnection()

            ' The string names the MySQL ODBC 3.51 driver, so that driver must be installed where
            ' the program runs.
            conn.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};" _
                                  & "Server=" & SERVER & ";" _
                                  & "Database=" & DB & ";" _
                                  & "User=" & UTENTE & ";" _
                                  & "Password=" & PSW & ";" _
                                  & "Option=3;"

            AnnoMassimo = Date.Now.Year
            ' ANNI is converted from text implicitly. For example, with ANNI = "3" the queries ask
            ' for NGB_ANNO equal to the current year minus 2. Only that single year is matched. A
            ' non-numeric value throws, and the outer Catch shows the message.
            AnnoMinimo = AnnoMassimo - ANNI + 1

            ' Label54 holds the stored selection: "-" means none, "0" means all groups, and any
            ' other text is a CKY_MERC prefix, used only when Label53 reads "GrpMerc:".
            If Label54.Text = "-" Then
                MsgBox("Att. Nessuna selezione memorizzata", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' With "SI" only rows where NMP_INV+NMP_CAR-NMP_SCAR is above zero are listed.
                ' All-group queries sort by characters 3-4 of CKY_MERC, and prefix queries sort by
                ' the whole code.
                If FiltraMerc = "SI" Then
                    If Label54.Text = "0" Then
                        CicloStringa = "SELECT *  FROM " + tabella + " WHERE PRG_LISTINI=1  AND NGB_ANNO = " & AnnoMinimo & " AND NMP_INV+NMP_CAR-NMP_SCAR>0 order BY MID(CKY_MERC,3,2),CDS_ART"
                    End If
                End If
                If FiltraMerc = "SI" Then
                    If Label53.Text = "GrpMerc:" Then
                        If Label54.Text <> "0" Then
                            CicloStringa = "SELECT *  FROM " + tabella + " WHERE PRG_LISTINI=1 AND NGB_ANNO = " & AnnoMinimo & " AND CKY_MERC LIKE ? AND NMP_INV+NMP_CAR-NMP_SCAR>0  ORDER BY CKY_MERC,CDS_ART "
                        End If
                    End If
                End If

                ' With "NO" the quantity test is dropped and rows whose NGB_ANNO is NULL are
                ' accepted as well.
                If FiltraMerc = "NO" Then
                    If Label54.Text = "0" Then
                        CicloStringa = "SELECT *  FROM " + tabella + " WHERE PRG_LISTINI=1  AND (NGB_ANNO = " & AnnoMinimo & " OR NGB_ANNO IS NULL) order BY MID(CKY_MERC,3,2),CDS_ART"
                    End If
                End If
                If FiltraMerc = "NO" Then
                    If Label53.Text = "GrpMerc:" Then
                        If Label54.Text <> "0" Then
                            CicloStringa = "SELECT *  FROM " + tabella + " WHERE PRG_LISTINI=1 AND (NGB_ANNO = " & AnnoMinimo & " OR NGB_ANNO IS NULL)  AND CKY_MERC LIKE ? ORDER BY CKY_MERC,CDS_ART "
                        End If
                    End If
                End If
                conn.Open()

                comm = New OdbcCommand(CicloStringa, conn)
                ' ODBC binds "?" placeholders by position, so the parameter name is not used. The
                ' trailing % makes LIKE match any CKY_MERC starting with the stored code, e.g.
                ' "01" matches "0105".
                If Label53.Text = "GrpMerc:" AndAlso Label54.Text <> "0" Then
                    comm.Parameters.AddWithValue("@merc", Label54.Text & "%")
                End If
                reader = comm.ExecuteReader()

                While reader.Read

                    ' GetString raises an error on a NULL column. The outer Catch then ends the
                    ' whole load and shows the error. Column 10 is never read.
                    COD = reader.GetString(0)
                    DES = reader.GetString(1)
                    DES1 = reader.GetString(2)
                    COD_ALT = reader.GetString(3)
                    UMS = reader.GetString(4)
                    CONF = reader.GetString(5)
                    COD1 = reader.GetString(6)
                    ICN = reader.GetString(7)
                    GR = reader.GetString(8)
                    IVA = reader.GetString(9)
                    PRZC = reader.GetString(11)
                    ALIN = reader.GetString(12)
                    ALI = reader.GetString(13)

                    ScortaMin = 0
                    Giacenza = 0
                    print = 0
                    ' A is the first two characters of column 6, matched against DataGridView4. B,
                    ' further down, is characters 3-4, matched against DataGridView3.
                    A = Mid(COD1, 1, 2)
                    Dim DenGruppo4 As Boolean = True
                    ' The loop runs to Count - 2, so the last grid row is never examined; with 5
                    ' rows, indexes 0 to 3 are checked. Setting the counter to CicloNumero ends
                    ' the loop at Next. A code not found, or one whose check cell is neither True
                    ' nor 0, keeps the flag True and the row is shown.
                    CicloNumero = DataGridView4.Rows.Count - 1
                    For NUMRIG4 = 0 To CicloNumero - 1
                        If A = DataGridView4.Rows(NUMRIG4).Cells(1).Value Then
                            If DataGridView4.Rows(NUMRIG4).Cells(0).Value = True Then
                                DenGruppo4 = True
                                NUMRIG4 = CicloNumero
                            ElseIf DataGridView4.Rows(NUMRIG4).Cells(0).Value = 0 Then
                                DenGruppo4 = False
                                NUMRIG4 = CicloNumero
                            End If
                        End If
                    Next
                    'VERIFICO SE GRUPPO SELEZIONATO
                    B = Mid(COD1, 3, 2)
                    Dim DenGruppo3 As Boolean = True
                    CicloNumero = DataGridView3.Rows.Count - 1
                    For NUMRIG3 = 0 To CicloNumero - 1
                        If B = DataGridView3.Rows(NUMRIG3).Cells(1).Value Then
                            If DataGridView3.Rows(NUMRIG3).Cells(0).Value = True Then
                                DenGruppo3 = True
                                NUMRIG3 = CicloNumero
                            ElseIf DataGridView3.Rows(NUMRIG3).Cells(0).Value = 0 Then
                                DenGruppo3 = False
                                NUMRIG3 = CicloNumero
                            End If
                        End If
                    Next

                    ' The empty branches skip the row, so a row is added only when both group
                    ' flags are still True.
                    If DenGruppo4 = False Then
                    ElseIf DenGruppo3 = False Then
                    Else


                        ' RowEnter reads these columns by index: 0 code, 1 description, 2 alternative
                        ' code, 4 group, 5 VAT rate, 6 pack, 7 list price.
                        DataGridView1.Rows.Add(COD, DES & DES1, COD_ALT, UMS, COD1 & " - " & GR, IVA, CONF, PRZC, ALIN, ALI)

                    End If
                End While

                ' These variables hold the last row read; selecting the row below runs
                ' DataGridView1_RowEnter, which puts the selected row's values in their place.
                Label3.Text = COD
                Label2.Text = DES + DES1
                Label9.Text = COD_ALT
                Label7.Text = PRZC
                TextBox6.Text = PRZC
                Label1.Text = GR
                Label13.Text = COD1 & " - " & GR
                Label20.Text = CONF
                TextBox17.Text = CONF
                TextBox16.Text = CONF
                Label48.Text = IVA
                Label59.Text = "C.Ult.:" + ALIN
                Label58.Text = "C.Std:" + ALI
                '----------------------------------------------------------------------------------------------
                PictureBox1.BackgroundImage = Nothing
                ' A missing or unreadable image leaves the picture empty without stopping the
                ' load. The path is relative to the working directory.
                Try
                    PictureBox1.BackgroundImage = Image.FromFile("foto/" & COD_ALT & ".jpg")
                Catch
                End Try
                Label4.Text = selgrd + 1
                ' Label55 gives the row to reselect. The string is compared with numbers by
                ' implicit conversion, and an index past the last row throws into the outer Catch.
                NUMRIG = Label55.Text
                Label4.Text = NUMRIG
                If NUMRIG > 0 Then

                    ' Moving to a different row raises RowEnter, which replaces the values just
                    ' written to the labels with those of that row.
                    DataGridView1.CurrentCell = Me.DataGridView1.Rows(NUMRIG).Cells(0)

                End If

                If NUMRIG = 0 Then

                    DataGridView1.CurrentCell = Me.DataGridView1.Rows(NUMRIG).Cells(0)
                    ' The first row may be the current one already, and then the line above raises
                    ' no RowEnter.
                    DataGridView1_RowEnter(sender, New DataGridViewCellEventArgs(0, 0))

                End If

                ' The shown count is Rows.Count minus one.
                Label32.Text = DataGridView1.Rows.Count - 1
                ' Copies the selection used for this load into Label29 and Label31.
                Label29.Text = Label53.Text
                Label31.Text = Label54.Text
                conn.Close()
            End If
        Catch ex As Exception
            ' Any error in the block, such as a NULL column or a bad row index, ends here as a
            ' message box. Rows added before the error stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim rowIdx As Integer = e.RowIndex
        ' Label4 keeps the current row index, and Button19_Click reads it back into selgrd.
        Label4.Text = rowIdx

        Label3.Text = Me.DataGridView1.Rows(rowIdx).Cells(0).Value
        Label2.Text = Me.DataGridView1.Rows(rowIdx).Cells(1).Value
        Label9.Text = Me.DataGridView1.Rows(rowIdx).Cells(2).Value   'CODICE
        Dim PrezzoCons As Object = Me.DataGridView1.Rows(rowIdx).Cells(7).Value
        Label7.Text = PrezzoCons    'PREZZO CONSUMATORE
        TextBox6.Text = PrezzoCons    'PREZZO CONSUMATORE
        Label1.Text = Me.DataGridView1.Rows(rowIdx).Cells(4).Value     'GRUPPO MERCEOLOGICO
        Label13.Text = Me.DataGridView1.Rows(rowIdx).Cells(4).Value     'GRUPPO MERCEOLOGICO
        Label20.Text = Me.DataGridView1.Rows(rowIdx).Cells(6).Value     'P.O.L
        TextBox17.Text = Me.DataGridView1.Rows(rowIdx).Cells(6).Value     'P.O.L
        TextBox16.Text = Me.DataGridView1.Rows(rowIdx).Cells(6).Value     'P.O.L
        Label48.Text = Me.DataGridView1.Rows(rowIdx).Cells(5).Value     'TOTALE PEZZI
        Label59.Text = "C.Ult.:" + Me.DataGridView1.Rows(rowIdx).Cells(8).Value
        Label58.Text = "C.Std.:" + Me.DataGridView1.Rows(rowIdx).Cells(9).Value
        ' Button24 reads the discount category of the article from Label89.
        Label89.Text = Me.DataGridView1.Rows(rowIdx).Cells(12).Value     'CATEGORIA SCONTO
        Dim CO As Object
        CO = Me.DataGridView1.Rows(rowIdx).Cells(2).Value
        PictureBox1.BackgroundImage = Nothing
        ' The back colour is set only when the image loads; on failure the picture stays cleared.
        Try
            PictureBox1.BackgroundImage = Image.FromFile("foto/" & CO & ".jpg")

            PictureBox1.BackColor = Color.FloralWhite
        Catch
        End Try
        Try
            ' Errors from Button24_Click are swallowed so that a failure there does not stop the
            ' row change.
            Button24_Click(sender, e)
        Catch
        End Try
        TextBox1.Focus()
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        ' Each click flips GroupBox11 between shown and hidden.
        If GroupBox11.Visible = False Then
            GroupBox11.Visible = True
        Else : GroupBox11.Visible = False
        End If
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        If Panel15.Visible = False Then
            Panel15.Visible = True

            ' The panel is placed at fixed coordinates each time it is shown, and focus returns to
            ' TextBox1 in both branches.
            Panel15.Location = New Point(724, 453)
            TextBox1.Focus()
        Else
            Panel15.Visible = False
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs)

    End Sub

End Class
