' Loads a price list's articles from a MySQL database over ODBC into DataGridView1, and runs a
' browser of generated category buttons in Panel2 that narrows that list. Button4_Click fills
' Panel2 with one button per category row whose parent equals Label42. Buttons without their own
' code drill one level down through premibutton. The others pass their name to Label31 through
' selezionearticolo, which reloads the grid with Button1_Click. The methods share state only
' through labels: Label29 holds the search mode, Label31 the search value, Label88 the price list,
' and Label4 and Label32 a load counter and the row count. Each method opens its own connection
' from Configurazione.CONFIG entries.
Imports System.Data.Odbc

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds DataGridView1 from the products table using the mode in Label29 and the value in
    ''' Label31. Except in text mode, each article is checked against the checkboxes of
    ''' DataGridView4 and DataGridView3. It then shows a photo and the first row's details.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        ' Emptying TextBox1 raises TextBox1_TextChanged, which recalculates totals through TOTALI,
        ' whenever the box was not already empty.
        TextBox1.Text = ""
        Label8.Text = "€ 0,00"
        TextBox1.Focus()
        ' Each completed load sets Label4 to one more than its value on entry and Label32 to the
        ' row count less one. So with Label32 = 3 and Label4 = 3 the click stops here after
        ' clearing the grid. selezionearticolo sets Label4 to "0", which always passes this test.
        If Val(Label32.Text) <= Val(Label4.Text) And Val(Label4.Text) <> 0 Then
            Exit Sub
        End If
        Dim NUMESER As Double
        Dim Comand As OdbcCommand
        Dim ConnessioneStr As OdbcConnection
        Dim sql As String
        Dim PARAMETRI As Object() = New Object() {}
        Dim KF As Object 'Codice merceologico padre
        Dim KY_ART As Object 'codice articolo
        Dim TD1 As Object
        Dim TD2 As Object
        Dim TD3 As Object
        Dim TD41 As Object
        Dim TD5 As Object
        Dim TD7 As Object
        Dim tdpds As Object
        Dim TDpbase As Object
        Dim CAT_SCO As Object
        Dim ESENZIONE As Object
        Dim TD11 As Object
        Dim TD12 As Object
        Dim TD13 As Object
        Dim reader As OdbcDataReader
        Dim NUMRIGHE As Integer
        Dim TABELLA As String
        TABELLA = "prodotti"
        Dim SER2SERVER As String = Configurazione.CONFIG("10")
        Dim SER2DATABASE As String = Configurazione.CONFIG("11")
        Dim SER2MAGAZUT As String = Configurazione.CONFIG("13") 'UTENTE
        Dim SER2MAGAZPAS As String = Configurazione.CONFIG("14") 'PASSWORD
        Dim anno_gestione As String = Configurazione.CONFIG("1")
        Dim disponibili As String = Configurazione.CONFIG("21")

        Dim ULTIMO_ART As Object
        ULTIMO_ART = Label4.Text
        ConnessioneStr = New OdbcConnection
        ConnessioneStr.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & SER2SERVER & ";Database=" & SER2DATABASE & ";User=" & SER2MAGAZUT & ";Password=" & SER2MAGAZPAS & ";Option=3;"
        Dim D6 As Date
        D6 = DateTime.Now
        Dim D7 As Integer
        D7 = D6.Year
        ' Year index sent as NGB_ANNO: the current year minus the configured management year plus
        ' one. The configured year itself gives 1 and the year after gives 2; anno_gestione is
        ' converted from String implicitly.
        NUMESER = D7 - anno_gestione + 1
        Dim LISTINO As String
        LISTINO = Label88.Text
        ' With "SI" every query also requires positive stock (NMP_INV+NMP_CAR-NMP_SCAR>0) and an
        ' exact year. With "NO" stock is ignored and rows with a NULL NGB_ANNO are accepted too.
        If disponibili = "SI" Then
            ' Label31 "0" means nothing chosen: the whole price list is read, ordered by
            ' characters 3-4 of CKY_MERC and then by description.
            If Label31.Text = "0" Then
                sql = "SELECT *  FROM " & TABELLA & " WHERE PRG_LISTINI=? AND NGB_ANNO = ? AND NMP_INV+NMP_CAR-NMP_SCAR>0 order BY MID(CKY_MERC,3,2),CDS_ART"
                PARAMETRI = New Object() {LISTINO, NUMESER}
            End If
            If Label29.Text = "GrpMerc:" Then
                If Label31.Text <> "0" Then
                    ' Category mode matches CKY_MERC by prefix, so "AB" in Label31 is sent as
                    ' "AB%".
                    sql = "SELECT *  FROM " & TABELLA & " WHERE PRG_LISTINI=? AND NGB_ANNO = ? AND CKY_MERC LIKE ? AND NMP_INV+NMP_CAR-NMP_SCAR>0  ORDER BY CKY_MERC,CDS_ART "
                    PARAMETRI = New Object() {LISTINO, NUMESER, Label31.Text & "%"}
                End If
            End If
            If Label29.Text = "Testo:" Then
                If Label31.Text <> "0" Then
                    ' Text mode looks for Label31 anywhere in the description, extra description,
                    ' code or alternative code.
                    Dim CERCA As String = "%" & Label31.Text & "%"
                    sql = "SELECT *  FROM " & TABELLA & " WHERE NGB_ANNO = ? AND PRG_LISTINI=? AND (CDS_ART LIKE ? OR CDS_AGGIUN_ART LIKE ? OR CKY_ART LIKE ? OR CSG_ART_ALT LIKE ?) AND NMP_INV+NMP_CAR-NMP_SCAR>0  ORDER BY CKY_MERC,CDS_ART "
                    ' ODBC parameters are positional and the "?" names are ignored, so PARAMETRI
                    ' must follow placeholder order. Here that puts the year before the price
                    ' list, unlike the other queries, and CERCA fills all four LIKE slots.
                    PARAMETRI = New Object() {NUMESER, LISTINO, CERCA, CERCA, CERCA, CERCA}
                End If
            End If
        End If

        If disponibili = "NO" Then
            If Label31.Text = "0" Then
                sql = "SELECT *  FROM " & TABELLA & " WHERE PRG_LISTINI=?   AND (NGB_ANNO = ? OR NGB_ANNO IS NULL) order BY MID(CKY_MERC,3,2),CDS_ART"
                PARAMETRI = New Object() {LISTINO, NUMESER}
            End If
            If Label29.Text = "GrpMerc:" Then
                If Label31.Text <> "0" Then
                    sql = "SELECT *  FROM " & TABELLA & " WHERE PRG_LISTINI=?  AND (NGB_ANNO = ? OR NGB_ANNO IS NULL)  AND CKY_MERC LIKE ? ORDER BY CKY_MERC,CDS_ART "
                    PARAMETRI = New Object() {LISTINO, NUMESER, Label31.Text & "%"}
                End If
            End If
            If Label29.Text = "Testo:" Then
                If Label31.Text <> "0" Then
                    Dim CERCA As String = "%" & Label31.Text & "%"
                    sql = "SELECT *  FROM " & TABELLA & " WHERE (NGB_ANNO = ? OR NGB_ANNO IS NULL)  AND PRG_LISTINI=?  AND (CDS_ART LIKE ? OR CDS_AGGIUN_ART LIKE ? OR CKY_ART LIKE ? OR CSG_ART_ALT LIKE ?) ORDER BY CKY_MERC,CDS_ART "
                    PARAMETRI = New Object() {NUMESER, LISTINO, CERCA, CERCA, CERCA, CERCA}
                End If
            End If

        End If


        ' The final SQL text is shown in Label56 and TextBox7, without the parameter values.
        Label56.Text = sql
        TextBox7.Text = sql

        ConnessioneStr.Open()
        Comand = New OdbcCommand(sql, ConnessioneStr)
        For Each PARAMETRO As Object In PARAMETRI
            Comand.Parameters.AddWithValue("?", PARAMETRO)
        Next
        reader = Comand.ExecuteReader


        ' Columns are read by fixed position: 0-9, 11-13, 21 and 22 directly. Columns 23 to 25 are
        ' read inside Try, so a missing column or a NULL leaves them as "".
        Do While reader.Read = True
            KY_ART = reader.GetString(0)
            TD1 = reader.GetString(1)
            TD2 = reader.GetString(2)
            TD3 = reader.GetString(3)
            TD41 = reader.GetString(4)
            TD5 = reader.GetString(5)
            KF = reader.GetString(6)
            TD7 = reader.GetString(7)
            tdpds = reader.GetString(8)
            TDpbase = reader.GetString(9)
            TD11 = reader.GetString(11)
            TD12 = reader.GetString(12)
            TD13 = reader.GetString(13)
            CAT_SCO = reader.GetString(21)
            ESENZIONE = reader.GetString(22)
            Dim NOTE As Object
            Dim PRENDI As Object
            Dim PAGHI As Object
            NOTE = ""
            PRENDI = ""
            PAGHI = ""
            Try
                NOTE = reader.GetString(23)
            Catch
            End Try
            Try
                PRENDI = reader.GetString(24)
            Catch
            End Try
            Try
                PAGHI = reader.GetString(25)
            Catch
            End Try

            Dim APROVADP As Object
            Dim APROVAUFF As Object
            Dim APROVAPF As Object


            APROVADP = 0
            APROVAUFF = 0
            APROVAPF = 0


            ' Text searches skip the category filters; every other mode checks the article against
            ' both filter grids.
            If Label29.Text = "Testo:" Then
            Else

                Dim PRIMI2 As Object
                ' The first two characters of the category code are looked up in column 1 of
                ' DataGridView4. The first matching row decides: checked keeps the article, a
                ' value equal to 0 drops it, and with no match it is kept.
                PRIMI2 = Mid(KF, 1, 2)
                Dim APPROMAG As Boolean
                APPROMAG = True
                ' The loop stops at index Rows.Count - 2, so the last grid row is never visited.
                ' Setting J2 to NUMRIGHE ends the loop after the first decisive match.
                NUMRIGHE = DataGridView4.Rows.Count - 1
                For J2 As Integer = 0 To NUMRIGHE - 1 Step 1
                    If PRIMI2 = DataGridView4.Rows(J2).Cells(1).Value Then
                        If DataGridView4.Rows(J2).Cells(0).Value = True Then
                            APPROMAG = True
                            J2 = NUMRIGHE
                        ElseIf DataGridView4.Rows(J2).Cells(0).Value = 0 Then
                            APPROMAG = False
                            J2 = NUMRIGHE
                        End If
                    End If
                Next
                Dim PRIMI As Object
                ' Same test for characters 3-4 against DataGridView3. For example, a code starting
                ' "0102" checks "01" in DataGridView4 and "02" here.
                PRIMI = Mid(KF, 3, 2)
                Dim APPROMER As Boolean
                APPROMER = True
                NUMRIGHE = DataGridView3.Rows.Count - 1
                For J1 As Integer = 0 To NUMRIGHE - 1 Step 1
                    If PRIMI = DataGridView3.Rows(J1).Cells(1).Value Then
                        If DataGridView3.Rows(J1).Cells(0).Value = True Then
                            APPROMER = True
                            J1 = NUMRIGHE
                        ElseIf DataGridView3.Rows(J1).Cells(0).Value = 0 Then
                            APPROMER = False
                            J1 = NUMRIGHE
                        End If
                    End If
                Next


                ' If either filter drops the article, the jump to salta5 moves on to the next
                ' record without adding a row.
                If APPROMAG = False Then GoTo salta5
                If APPROMER = False Then GoTo salta5
            End If
            ' Column 7 of the new row holds TD11, which is read back later into TextBox6; columns
            ' 10 and 11 start empty.
            DataGridView1.Rows.Add(KY_ART, TD1 & TD2, TD3, TD41, KF & " - " & tdpds, TDpbase, TD5, TD11, TD12, TD13, "", "", CAT_SCO, ESENZIONE, NOTE, PRENDI, PAGHI)

salta5:
        Loop
        ' ULTIMO_ART is Label4's text on entry, so "0" becomes 1; this advances the counter tested
        ' at the top.
        Label4.Text = ULTIMO_ART + 1
        DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)

        ' One less than Rows.Count, the value the guard compares Label4 against.
        Label32.Text = DataGridView1.Rows.Count - 1

        ' These are the last record read; DataGridView1_RowEnter, called below for the selected
        ' first row, puts that row's values in their place.
        Label3.Text = KY_ART
        Label2.Text = TD1 + TD2
        Label9.Text = TD3

        Label7.Text = TD11
        TextBox6.Text = TD11
        Label1.Text = tdpds
        Label13.Text = KF & " - " & tdpds
        Label20.Text = TD5
        TextBox17.Text = TD5
        TextBox16.Text = TD5
        Label48.Text = ESENZIONE & TDpbase
        Label59.Text = "C.Ult.:" + TD12
        Label58.Text = "C.Std:" + TD13


        Label89.Text = CAT_SCO





        PictureBox1.BackgroundImage = Nothing

        Try
            ' Looks for the photo of the last record's TD3 in the relative foto folder. Any error,
            ' including a missing alias row, is swallowed and leaves PictureBox1 empty.
            If My.Computer.FileSystem.FileExists("foto/" & TD3 & ".jpg") Then
                PictureBox1.BackgroundImage = Image.FromFile("foto/" & TD3 & ".jpg")
            Else
                ' When no such file exists, column 2 of the imp_alias row for the article code
                ' gives another file name to try.
                sql = "SELECT *  FROM imp_alias where CKY_ART =?"
                Dim comx As OdbcCommand
                Dim readerx As OdbcDataReader
                comx = New OdbcCommand(sql, ConnessioneStr)
                comx.Parameters.AddWithValue("?", KY_ART)
                readerx = comx.ExecuteReader
                Dim alis As String
                readerx.Read()
                alis = readerx.GetString(2)
                If My.Computer.FileSystem.FileExists("foto/" + alis + ".jpg") Then
                    PictureBox1.BackgroundImage = Image.FromFile("foto/" + alis + ".jpg")
                Else
                End If
            End If
        Catch
        End Try
        ConnessioneStr.Close()
        Try
            Button15_Click(sender, e)
        Catch

        End Try
        DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
        DataGridView1.FirstDisplayedScrollingRowIndex = 0
        DataGridView1.Focus()
        TextBox1.Focus()
        Try
            DataGridView1_RowEnter(sender, New DataGridViewCellEventArgs(0, 0))
            Try
                ' The first grid row's list price, also where Button24 has shown the last price,
                ' or "0.00" if that fails.
                TextBox6.Text = DataGridView1.Rows(0).Cells(7).Value
            Catch
                TextBox6.Text = "0.00"
            End Try

        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Click handler for category buttons that have their own code. The button's Name, filled from
    ''' column 1 of the category row, becomes the search value in Label31, and the panel is emptied
    ''' and hidden. Label4 is reset so Button1_Click's guard lets the reload run, in whatever mode
    ''' Label29 already holds.
    ''' </summary>
    Sub selezionearticolo(ByVal sender As Object, ByVal e As EventArgs)
        Label31.Text = sender.name
        Label42.Text = ""
        Call Button79_Click(sender, e)
        Panel2.Visible = False
        ' Button33_Click has an empty body, so this call has no effect.
        Call Button33_Click(sender, e)
        Label4.Text = "0"
        Call Button1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Click handler for category buttons without a code. Its Name becomes the parent code in
    ''' Label42 and the mode is set to category. Button4_Click then redraws the panel with that
    ''' parent's children, one level down.
    ''' </summary>
    Sub premibutton(ByVal sender As Object, ByVal e As EventArgs)
        Label42.Text = sender.name
        Label29.Text = "GrpMerc:"
        Call Button79_Click(sender, e)
        Call Button4_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Handler of the Chiudi button: hides and empties the panel. It puts "-" back in Label42 so
    ''' the next Button4_Click starts at the top level, where the parent code is empty.
    ''' </summary>
    Sub CHIUDIRICERCA(ByVal sender As Object, ByVal e As EventArgs)
        Panel2.Visible = False
        Call Button79_Click(sender, e)
        Label42.Text = "-"
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the category browser: one button per IMP_ANAMER row whose CKY_MERC_PADRE equals
    ''' Label42, or is empty when Label42 is "-". A green Chiudi button follows them.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Button23_Click_1(sender, e)
        Panel2.Visible = True


        Dim Comand As OdbcCommand
        Dim ConnessioneStr As OdbcConnection
        Dim sql As String
        Dim reader As OdbcDataReader
        ' SCOLO and consoPAN start as Nothing, which the arithmetic and comparisons below treat as
        ' 0, so the first button gets Top and Left of 1.
        Dim SCOLO As Object
        Dim consoPAN As Object

        Panel2.Size = New System.Drawing.Size(800, 650)
        Panel2.Location = New System.Drawing.Point(180, 80)

        Dim TABELLAART As String
        TABELLAART = "IMP_ANAMER"
        Try
            Dim SER2SERVER As String = Configurazione.CONFIG("10")
            Dim SER2DATABASE As String = Configurazione.CONFIG("11")
            Dim SER2MAGAZUT As String = Configurazione.CONFIG("13") 'UTENTE
            Dim SER2MAGAZPAS As String = Configurazione.CONFIG("14") 'PASSWORD


            ConnessioneStr = New OdbcConnection
            ConnessioneStr.ConnectionString = "Driver={MySQL ODBC 3.51 Driver};Server=" & SER2SERVER & ";Database=" & SER2DATABASE & ";User=" & SER2MAGAZUT & ";Password=" & SER2MAGAZPAS & ";Option=3;"

            If Label42.Text = "-" Then
                sql = "SELECT * FROM " & TABELLAART & " where CKY_MERC_PADRE =''"
            End If
            If Label42.Text <> "-" Then

                sql = "SELECT * FROM " & TABELLAART & " where CKY_MERC_PADRE =?"
            End If
            Dim CDS_MERC As String
            Dim CKY_MERC As String
            Dim CKY_MERC_PADRE As String

            ConnessioneStr.Open()
            Comand = New OdbcCommand(sql, ConnessioneStr)
            If Label42.Text <> "-" Then
                Comand.Parameters.AddWithValue("?", Label42.Text)
            End If
            reader = Comand.ExecuteReader
            Do While reader.Read = True
                Try
                    ' Trim runs inside each row's Try, so a row whose values fail to convert gets
                    ' no button and the loop goes on.
                    CDS_MERC = Trim(reader.GetValue(1))
                    CKY_MERC = Trim(reader.GetValue(2))
                    CKY_MERC_PADRE = Trim(reader.GetValue(3))

                    Dim btn As New Button()
                    ' The caption shows column 3, the parent code, while Name keeps column 1,
                    ' which the handlers read as the value to search or drill into.
                    btn.Text = CKY_MERC_PADRE
                    btn.Top = 1 + SCOLO
                    btn.Left = 1 + consoPAN
                    btn.Size = New System.Drawing.Size(112, 61)
                    btn.BackColor = Color.SteelBlue
                    btn.ForeColor = Color.White
                    btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8)

                    btn.Name = CDS_MERC
                    ' An empty CKY_MERC marks a grouping node that drills down; a filled one
                    ' selects the category and loads its articles.
                    If CKY_MERC = "" Then
                        AddHandler btn.Click, AddressOf premibutton
                    Else
                        AddHandler btn.Click, AddressOf selezionearticolo
                    End If


                    Panel2.Controls.Add(btn)
                    ' Buttons advance 114 pixels, and once consoPAN passes 600 the next row starts
                    ' 62 pixels lower. Offsets 0 to 684 give seven buttons per row; the seventh
                    ' sits at Left 685 and ends at 797, inside the 800-wide panel.
                    If consoPAN <= 600 Then
                        consoPAN = consoPAN + 114
                    Else
                        consoPAN = 0
                        SCOLO = SCOLO + 62
                    End If
                Catch
                End Try
            Loop
            Dim btn2 As New Button()
            btn2.Text = "Chiudi"
            btn2.Top = 1 + SCOLO
            btn2.Left = 1 + consoPAN
            btn2.Size = New System.Drawing.Size(112, 61)
            btn2.BackColor = Color.Green
            btn2.ForeColor = Color.White
            btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8)
            btn2.Name = "CHIUDI"
            AddHandler btn2.Click, AddressOf CHIUDIRICERCA
            Panel2.Controls.Add(btn2)
            If consoPAN <= 300 Then
                consoPAN = consoPAN + 114
            Else
                consoPAN = 0
                SCOLO = SCOLO + 62
            End If

            ' The connection is closed only on the success path; any exception is shown in a
            ' message box.
            ConnessioneStr.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every Button from Panel2. The outer loop repeats the removal pass once per control
    ''' present at the start, so a button passed over in one pass is removed in a later one.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        For I As Integer = 0 To Panel2.Controls.Count - 1 Step 1
            For Each controllo As Button In Panel2.Controls
                Panel2.Controls.Remove(controllo)

            Next
        Next
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click


    End Sub


    ''' <summary>
    ''' Enter moves to TextBox2, and the Right and Left arrows go to Button16_Click and
    ''' Button17_Click; any exception from them is ignored.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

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

    ''' <summary>
    ''' Every text change recalculates totals through TOTALI, ignoring errors; this includes the
    ''' clearing done in Button1_Click.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Try
            Call TOTALI()
        Catch ex As Exception
        End Try

    End Sub

End Class
